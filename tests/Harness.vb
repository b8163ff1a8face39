' Test helpers: starts the main window once, as the program does, and answers its dialogs.
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module Harness
    ''' <summary>Texts of the message boxes answered since the last Answer call began.</summary>
    Public Messages As New List(Of String)

    ''' <summary>Shows the main window once, as frm_Splash does, so its Load handler runs.</summary>
    Public Function Main() As frm_melnenixMain
        If Not frm_MELNENIX.Visible Then
            frm_MELNENIX.Show()
            ' Lets the new window settle, so no late resize re-renders it in a later test.
            Dim settle As Date = Now.AddSeconds(0.5)
            Do While Now < settle
                Application.DoEvents()
            Loop
        End If
        Application.DoEvents()
        Return frm_MELNENIX
    End Function

    ''' <summary>
    ''' Runs action; every message box it raises is recorded in Messages and closed with answer.
    ''' Any other dialog it shows modally is handed once to dialog; what that throws is thrown here.
    ''' </summary>
    Public Sub Answer(ByVal action As Action, Optional ByVal answer As DialogResult = DialogResult.OK, Optional ByVal dialog As Action(Of Form) = Nothing)
        Messages.Clear()
        Dim handled As New List(Of Form)
        Dim failure As Exception = Nothing
        Dim t As New Timer With {.Interval = 20}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                   If f.GetType.Name = "MessageBoxForm" Then
                                       Messages.Add(f.GetType.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f))
                                       f.DialogResult = answer
                                   ElseIf dialog IsNot Nothing AndAlso f.Modal AndAlso f.Visible AndAlso Not handled.Contains(f) Then
                                       handled.Add(f)
                                       f.BeginInvoke(Sub()
                                                         Try
                                                             dialog(f)
                                                         Catch ex As Exception
                                                             failure = ex
                                                             f.Close()
                                                         End Try
                                                     End Sub)
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Dispose()
        End Try
        If failure IsNot Nothing Then Throw failure
    End Sub
End Module
