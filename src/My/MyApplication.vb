Option Explicit On
Imports System.IO

Namespace My
    Partial Friend Class MyApplication

        ''' <summary>
        ''' Runs before the main form is shown: it gates launch on ConfirmUser, builds the main
        ''' form, records the screen DPI and triggers an initial render; any exception shows a
        ''' message and ends the process.
        ''' </summary>
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup


            Try

                If ConfirmUser() = False Then
                    Dim frmLogin As New frm_Login()
                    frmLogin.ShowDialog()
                    ' The login form is shown modally, so LoadOK is read only after it closes; if
                    ' it is False the application terminates here.
                    If frmLogin.LoadOK = False Then End
                End If

                ' Only the first command-line argument is passed to the main form; with none, an
                ' empty string is passed instead.
                If e.CommandLine.Count > 0 Then
                    frm_MELNENIX = New frm_melnenixMain(e.CommandLine(0).ToString)
                Else
                    frm_MELNENIX = New frm_melnenixMain("")
                End If
                Dim formGraphics As System.Drawing.Graphics

                'Create variable for screen resolution
                formGraphics = frm_MELNENIX.CreateGraphics()
                ' DpiX is read from a temporary Graphics object that is disposed straight after,
                ' so the handle is not kept.
                Resolution = CInt(formGraphics.DpiX)
                formGraphics.Dispose()
                'Make sure screen is refreshed
                frm_MELNENIX.Refresh()
                ' Clicking the render button programmatically runs its Click handler once at
                ' startup.
                frm_MELNENIX.cmdRender.PerformClick()

            Catch ex As Exception
                MsgBox("A problem occurred opening this application, please contact TORVANIA if the problem persists..." & vbCrLf & vbCrLf & _
                       "Ensure you have installed all the links on the home page: www.vendor.example" & vbCrLf & vbCrLf & _
                       "Error Message - " & ex.Message, MsgBoxStyle.Critical)
                End
            End Try
        End Sub
        ''' <summary>
        ''' Returns True when either a registry user code decodes to the product-plus-computer hash
        ''' with valid dates, or the hidden file holds valid dates; a missing file starts a 30-day
        ''' period and passes.
        ''' </summary>
        Public Function ConfirmUser() As Boolean

            Dim ExpiryDate, InstalledDate, LastLaunchDate As Object
            Dim strUserName As String
            Try


                Dim HK_2_Read As Microsoft.Win32.RegistryKey
                Dim HK_2 As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser
                ' The key is opened writable; if it is absent, control falls out of the Try and
                ' continues at CheckHiddenFIles.
                HK_2_Read = HK_2.OpenSubKey("Software\Allazo\" & My.Application.Info.ProductName, True)

                If Not HK_2_Read Is Nothing Then

                    strUserName = CStr(HK_2_Read.GetValue("UserCode", "False"))
                    ' A missing or placeholder user code skips the registry dates entirely and
                    ' uses the hidden file instead.
                    If strUserName = Nothing OrElse strUserName = "False" Then GoTo CheckHiddenFIles
                    ExpiryDate = HK_2_Read.GetValue("1", 0)
                    LastLaunchDate = HK_2_Read.GetValue("2", 0)
                    InstalledDate = HK_2_Read.GetValue("3", 0)


                    '//////////////////////////////////////////////////////////////////////
                    '////////////////LOGIN
                    strUserName = Trim(strUserName)
                    If strUserName <> "" Then

                        Dim strUser As String = LCase(Replace(My.Computer.Name, " ", ""))
                        Dim strHash As String = My.Application.Info.ProductName & strUser

                        ' The code is dash-separated numbers; the last segment is dropped before
                        ' decoding.
                        Dim aInput As String() = Split(strUserName, "-")
                        ReDim Preserve aInput(UBound(aInput) - 1)

                        Dim iSaved As String = aInput(0)

                        Dim iToTest As String = ""

                        ' Each step subtracts the previous result rather than the previous input,
                        ' e.g. 5-12-20 gives 12-5=7 then 20-7=13, so the string becomes -7-13.
                        For iCount = 1 To UBound(aInput)
                            iToTest = iToTest & "-" & Val(aInput(iCount)) - CDbl(iSaved)
                            iSaved = Val(aInput(iCount)) - CDbl(iSaved)

                        Next iCount
                        iToTest = Trim(iToTest)
                        ' Removes the leading dash added by the first concatenation, so the second
                        ' Split does not produce an empty first element.
                        iToTest = Right(iToTest, Len(iToTest) - 1)

                        aInput = Split(iToTest, "-")

                        iSaved = aInput(0)
                        iToTest = ""
                        ' The second pass uses the same running subtraction but turns each result
                        ' into a character, producing the text compared with strHash.
                        For iCount = 1 To UBound(aInput)
                            iToTest = iToTest & Chr(Val(aInput(iCount)) - CDbl(iSaved))
                            iSaved = Val(aInput(iCount)) - CDbl(iSaved)
                        Next iCount

                        If iToTest = strHash And CheckDate(Date.FromBinary(CLng(ExpiryDate)), Date.FromBinary(CLng(LastLaunchDate)), Date.FromBinary(CLng(InstalledDate)), False) Then
                            Return True
                        Else
                            Return False
                        End If

                    Else
                        Return False
                    End If

                End If

            Catch Err As Exception
                Return False
            End Try

' Reached by the GoTo or when the registry key does not exist; errors in the registry branch
' return False and never reach here.
CheckHiddenFIles:

            Dim TestPath As String = My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData & "\S258456" & My.Application.Info.ProductName

            Dim blnfileExists As Boolean = My.Computer.FileSystem.FileExists(TestPath)
            If blnfileExists Then
                Dim objReader As New System.IO.StreamReader(TestPath)
                ExpiryDate = objReader.ReadLine()
                LastLaunchDate = objReader.ReadLine()
                InstalledDate = objReader.ReadLine()
                objReader.Close()

                ' The three lines must be in expiry, last-launch, install order, matching what
                ' CheckDate writes back.
                If CheckDate(Date.FromBinary(CLng(ExpiryDate)), Date.FromBinary(CLng(LastLaunchDate)), Date.FromBinary(CLng(InstalledDate)), True) Then Return True Else Return False

            Else
                ' First run: expiry is set to today plus 30 days, and the last-launch and install
                ' dates are set to today.
                Dim objWriter As New StreamWriter(TestPath)
                objWriter.WriteLine(Date.Today.AddDays(30).ToBinary)
                objWriter.WriteLine(Date.Today.ToBinary)
                objWriter.WriteLine(Date.Today.ToBinary)
                objWriter.Close()
                Return True
            End If

        End Function
        ''' <summary>
        ''' Fails if the licence date is today or earlier, or if the last recorded use is after now;
        ''' otherwise it stores today as the last-use date in either the hidden file or the registry
        ''' and returns True.
        ''' </summary>
        Public Function CheckDate(ByVal dateLicensed As Date, ByVal dateLastUsed As Date, ByVal dataInstalled As Date, ByVal UpdateHidenFiles As Boolean) As Boolean

            If dateLicensed.Ticks <= Date.Today.Ticks Then
                MsgBox("Your license period has expired.  Please seek a license key from www.vendor.example")
                Return False
            End If

            ' A negative day count means the clock is earlier than the last recorded launch.
            Dim lDays As Integer = CInt(DateDiff(Microsoft.VisualBasic.DateInterval.Day, dateLastUsed, Now))
            If lDays < 0 Then
                MsgBox("Your system date is invalid." & vbLf & vbCr & _
                    "Please change it now.", MsgBoxStyle.Critical, _
                    "Invalid date")
                Return False
            End If

            ' The flag picks where the dates are rewritten, so each source keeps its own record.
            If UpdateHidenFiles Then

                Dim objWriter As New StreamWriter(My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData & "\S258456" & My.Application.Info.ProductName)
                objWriter.WriteLine(dateLicensed.ToBinary)
                objWriter.WriteLine(Date.Today.ToBinary)
                objWriter.WriteLine(dataInstalled.ToBinary)
                objWriter.Close()

            Else

                Dim HK As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser
                Dim HK_2_Read As Microsoft.Win32.RegistryKey
                HK_2_Read = HK.OpenSubKey("Software\Allazo\" & My.Application.Info.ProductName, True)

                ' CreateSubKey is followed by a writable reopen, so the SetValue calls below have
                ' a key to write to.
                If HK_2_Read Is Nothing Then
                    HK.CreateSubKey("Software\Allazo\" & My.Application.Info.ProductName)
                    HK_2_Read = HK.OpenSubKey("Software\Allazo\" & My.Application.Info.ProductName, True)
                End If

                ' Values are stored as Date.ToBinary longs under the same names ConfirmUser reads
                ' back.
                HK_2_Read.SetValue("1", dateLicensed.ToBinary)
                HK_2_Read.SetValue("2", Date.Today.ToBinary)
                HK_2_Read.SetValue("3", dataInstalled.ToBinary)

            End If

            Return True

        End Function
    End Class
End Namespace
