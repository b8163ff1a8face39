''' <summary>
''' Counts emitter and receiver panels and their sub-panels on load, shows the number of pairings
''' and memory figures, then runs the main calculation when the button is clicked. The shared
''' currentApp mode is set to Rad_Render on load, cleared to notRunning by Stop, and checked by the
''' mouse-move handler to show a wait cursor. After a run, graphics are set up on the main form's
''' picture box before rendering, and the dialog closes either way.
''' </summary>
Public Class frm_Run
    Private MainForm As frm_melnenixMain

    Private Sub cmdRunCancel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdRunCancel.MouseMove
        Dim cmd As Button
        cmd = sender
        cmd.Cursor = Cursors.Default
    End Sub

    Sub New(ByVal f As frm_melnenixMain)
        InitializeComponent()
        MainForm = f
    End Sub

    Private Sub frm_Run_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If Not currentApp = runningMode.notRunning And cmdRunCancel.Text = "Stop" Then
            Me.Cursor = Cursors.WaitCursor
        End If
    End Sub

    Private Sub frm_Run_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmdRunCancel.Text = "Run"
        currentApp = runningMode.Rad_Render
        Me.ProgressBar1.Value = Me.ProgressBar1.Minimum
        Call PreCalc()
        ' Any panel that is not an emitter is counted as a receiver; counts are added onto the
        ' existing A_data totals.
        For Each pan As cls_PanelModel In Panels
            If pan.Type = cls_PanelModel.PanelType.Emitter Then
                A_data.NumE = A_data.NumE + 1
                A_data.NumEP = A_data.NumEP + pan.SubPanelList.Count
            Else
                A_data.NumR = A_data.NumR + 1
                A_data.NumRP = A_data.NumRP + pan.SubPanelList.Count
            End If
        Next

        Me.txtNumE.Text = A_data.NumE
        Me.txtNumES.Text = A_data.NumEP
        Me.txtNumR.Text = A_data.NumR
        Me.txtNumRS.Text = A_data.NumRP
        ' Each emitter sub-panel pairs with each receiver sub-panel, so 4 and 10 give 40.
        Me.txtNumIts.Text = A_data.NumRP * A_data.NumEP


        Dim RAM_Av As Single
        Dim RAM_Re As Single
        Dim RAM_PerCent As Single
        ' Bytes become megabytes rounded to one decimal, so 2147483648 gives 2048.
        RAM_Av = (Int(My.Computer.Info.TotalPhysicalMemory / 1048576 * 10 + 0.5) / 10)
        RAM_Re = (Int(My.Computer.Info.AvailablePhysicalMemory / 1048576 * 10 + 0.5) / 10)
        ' Available over total, truncated: 512 of 2048 gives 25.
        RAM_PerCent = Int(RAM_Re / RAM_Av * 100)


        Me.txtRAM_Re.Text = Format(RAM_Re, "0.00")
        Me.txtRAM_Av.Text = Format(RAM_Av, "0.00")
        Me.txtRAM_PerCent.Text = RAM_PerCent

    End Sub

    Private Sub cmdRunCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRunCancel.Click
        If cmdRunCancel.Text = "Stop" Then
            currentApp = runningMode.notRunning
            Me.Cursor = Cursors.Default
        Else
            Me.Cursor = Cursors.WaitCursor
            cmdRunCancel.Text = "Stop"
            ' Lets the new caption and cursor repaint before the blocking MainRun call.
            Application.DoEvents()
            MainRun(MainForm, Me)
            Me.Cursor = Cursors.Default
            If InitializeGraphics(MainForm.DirectXPicBox) = False Then
                MessageBox.Show("Could not initialize graphics.  Graphics will not be displayed")
            Else
                currentApp = runningMode.Rad_Render
                Render(MainForm.DirectXPicBox)
            End If
        End If
        Me.Close()
    End Sub
End Class
