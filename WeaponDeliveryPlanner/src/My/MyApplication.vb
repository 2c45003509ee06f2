' Runs the start-up sequence while a splash form, fclsStartPicture, is shown. If Setup.ini is
' missing beside the executable, it is written with default settings. The Version flag, user name
' and last Falcon folder are then read from it. The Version flag chooses the install family: True
' looks for the BMS executables Launcher.exe or F4-BMS.exe, and False looks for FalconAF.exe.
' LastInstall checks the saved folder first, and FindFalconInstall searches the local-machine
' registry only when that check fails. For a found Launcher.exe, FindFalconInstall stores the full
' path in FoundInstall before fclsMain, the main form, is created.
Namespace My

    ' The following events are available for MyApplication:
    ' 
    ' Startup: Raised when the application starts, before the startup form is created.
    ' Shutdown: Raised after all application forms are closed.  This event is not raised if the application terminates abnormally.
    ' UnhandledException: Raised if the application encounters an unhandled exception.
    ' StartupNextInstance: Raised when launching a single-instance application and the application is already active. 
    ' NetworkAvailabilityChanged: Raised when the network connection is connected or disconnected.
    Partial Friend Class MyApplication

        ' The launcher the registry search found, for fclsMain.FalconLoc; "" when none.
        Friend FoundInstall As String = ""

        ''' <summary>
        ''' Each step changes the splash form and calls Update, so the changes paint while this
        ''' handler still blocks the UI thread. The order matters: the ini is written before it is
        ''' read, and Version is read before the install checks, because both of them branch on it.
        ''' </summary>
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            Dim blnVersion As Boolean = False

            'Load the starting screen
            fclsStartPicture.pgbProgress.Value = 0
            fclsStartPicture.Show()

            ' Setup.ini lies beside the executable, where fclsMain reads and writes it.
            Dim appPath As String = My.Application.Info.DirectoryPath
            ' An absolute path, so finding the file does not depend on the working directory.
            Dim strPath As String = appPath & "\Setup.ini"
            ' The setup panel is visible only when Setup.ini is missing, which marks a first run.
            ' The create block below makes the same check again.
            If Not System.IO.File.Exists(strPath) Then
                fclsStartPicture.pnlSetup.Visible = True
            Else
                fclsStartPicture.pnlSetup.Visible = False
            End If

            'create the setup.ini
            If Not System.IO.File.Exists(strPath) Then
                fclsStartPicture.pnlSetup.Visible = True
                ' Defaults for a first run. Version=True puts a new install on the BMS path.
                ' FalconDir is empty, so LastInstall tests paths that begin with a backslash, and
                ' the registry search normally runs.
                Dim SetupFile As String = "[Main]" & vbCrLf & _
                                          "Version=True" & vbCrLf & _
                                          "Theater=0" & vbCrLf & _
                                          "Program=DTC" & vbCrLf & _
                                          "FalconDir=" & vbCrLf & _
                                          "Mission=" & vbCrLf & _
                                          "TE=" & vbCrLf & _
                                          "UserName=" & vbCrLf & _
                                          "Country=0" & vbCrLf & _
                                          "Airport=0" & vbCrLf & _
                                          "Briefing=" & vbCrLf & _
                                          "DataCard=" & vbCrLf & _
                                          "Names=0,0,0,0" & vbCrLf & vbCrLf & _
                                          "[DTC]" & vbCrLf & _
                                          "CMDS = 0" & vbCrLf & _
                                          "HUD = 0" & vbCrLf & _
                                          "MasterArm = 0" & vbCrLf & _
                                          "Views = 0" & vbCrLf & vbCrLf & _
                                          "[PopUp]" & vbCrLf & _
                                          "Input=False" & vbCrLf & _
                                          "Ref=False" & vbCrLf & _
                                          "Profile=True" & vbCrLf & _
                                          "Bomb=True" & vbCrLf & _
                                          "IngressAlt=100" & vbCrLf & _
                                          "DiveAngle=30" & vbCrLf & _
                                          "Cas=500" & vbCrLf & _
                                          "ReleaseHeight=5000" & vbCrLf & _
                                          "TrackingTime=5" & vbCrLf & _
                                          "PullingGs=3" & vbCrLf & _
                                          "Turn=True" & vbCrLf & _
                                          "AttackHdg=0" & vbCrLf & _
                                          "VIPtoPUP=3" & vbCrLf & _
                                          "OA2toAO=0" & vbCrLf & _
                                          "HighLow=Low" & vbCrLf & _
                                          "Direction=North" & vbCrLf & _
                                          "Waypoint=5" & vbCrLf & vbCrLf & _
                                          "[HADB]" & vbCrLf & _
                                          "Input=False" & vbCrLf & _
                                          "Version=True" & vbCrLf & _
                                          "Bomb=True" & vbCrLf & _
                                          "CAS=450" & vbCrLf & _
                                          "ReleaseHeight=12000" & vbCrLf & _
                                          "TrackingTime=5" & vbCrLf & _
                                          "DiveAngle=30" & vbCrLf & _
                                          "IngressCAS=350" & vbCrLf & _
                                          "PullingGs=3" & vbCrLf & _
                                          "Turn=Right" & vbCrLf & _
                                          "VRPtoPUP=3" & vbCrLf & _
                                          "AngleOff=60" & vbCrLf & _
                                          "AttackHdg=0" & vbCrLf & _
                                          "HighLow=60" & vbCrLf & _
                                          "Direction=North" & vbCrLf & _
                                          "Waypoint=5" & vbCrLf & vbCrLf & _
                                          "[TOSS]" & vbCrLf & _
                                          "Input=False" & vbCrLf & _
                                          "Ref=False" & vbCrLf & _
                                          "Delivery=False" & vbCrLf & _
                                          "LAT=True" & vbCrLf & _
                                          "DiveAngle=0" & vbCrLf & _
                                          "IngressCAS=500" & vbCrLf & _
                                          "IngressHeight=9" & vbCrLf & _
                                          "PullingGs=3" & vbCrLf & _
                                          "Turn=Right" & vbCrLf & _
                                          "OA2toPUP=3" & vbCrLf & _
                                          "ReleaseAngle=30" & vbCrLf & _
                                          "ReleaseCAS=450" & vbCrLf & _
                                          "ReleaseHeight=3" & vbCrLf & _
                                          "AngleOff=30" & vbCrLf & _
                                          "AttackHdg=0" & vbCrLf & _
                                          "Waypoint=5" & vbCrLf & vbCrLf & _
                                          "[Performance]" & vbCrLf & _
                                          "Apt=" & vbCrLf & _
                                          "Rwy=" & vbCrLf & _
                                          "Temp=25" & vbCrLf & _
                                          "Type=9" & vbCrLf & _
                                          "Fuel=No Tank" & vbCrLf & _
                                          "Loadout=0" & vbCrLf & _
                                          "Drag =1.0" & vbCrLf & _
                                          "Pitch=5" & vbCrLf & _
                                          "Power=0" & vbCrLf & _
                                          "CruiseAlt=25000"

                Try
                    ' If the write fails, a message is shown and start-up goes on. The reads below
                    ' then look in a file that does not exist.
                    Dim fileWriter As System.IO.StreamWriter = System.IO.File.CreateText(strPath)
                    fileWriter.Write(SetupFile)
                    fileWriter.Flush()
                    fileWriter.Close()
                Catch ex As Exception
                    MessageBox.Show("An error has occurred while making the Setup.ini! (ApplicationEvents) Error: " & ex.Message, "Write", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                End Try

            End If
            Dim INIini As New clsIni
            Dim strFalconDir As String
            Dim strUsername As String
            Try
                ' Any exception from the read, or from converting its text to Boolean, leaves
                ' blnVersion False, which selects the AF branches below.
                blnVersion = INIini.INIRead(strPath, "Main", "Version")
            Catch ex As Exception
                blnVersion = False
            End Try
            ' Unlike the Version read, these two reads are not inside a Try.
            strUsername = INIini.INIRead(strPath, "Main", "Username")
            strFalconDir = INIini.INIRead(strPath, "Main", "FalconDir")
            ' True (BMS) clears the database label and greets the user if a name is stored. False
            ' shows the AF database label instead.
            If blnVersion Then
                fclsStartPicture.lblDatabase.Text = ""
                fclsStartPicture.Update()
                If strUsername = "" Then
                    fclsStartPicture.lblHello.Visible = False
                Else
                    fclsStartPicture.lblHello.Visible = True
                    fclsStartPicture.lblHello.Text = "Hello " & strUsername
                    fclsStartPicture.Update()
                End If
            Else
                fclsStartPicture.lblDatabase.Visible = True
                fclsStartPicture.lblDatabase.Text = "AF Database"
                fclsStartPicture.Update()
            End If

            ' LastInstall both tests the saved folder and sets the install label on success.
            ' FoundInstall is assigned only inside FindFalconInstall, so on this path it keeps its
            ' initial "".
            If Not LastInstall(strFalconDir, blnVersion) Then
                FindFalconInstall(blnVersion)
            End If
            ' The progress bar is left at zero for the form that follows.
            fclsStartPicture.pgbProgress.Value = 0
            fclsStartPicture.Update()

        End Sub

        ''' <summary>
        ''' Reads baseDir from HKLM through clsRegistryHelper and shows the outcome in
        ''' lblFalconInstall, blue when found and red otherwise. On the BMS path, the first lookup
        ''' that returns a non-empty value ends the search, even if Launcher.exe is then missing
        ''' there.
        ''' </summary>
        Private Sub FindFalconInstall(ByVal blnVersion As Boolean)
            Dim strKey As String = "MicroProse"
            Dim blrResults As Boolean = False
            Dim strBase As String = "4.3"
            ' Together with strBase, the first BMS subkey tried is "4.37".
            Dim intVersion As Integer = 7

            Dim strSubKey As String = "Falcon"
            Dim strValue As String = "baseDir"
            Dim strSubdir As String = "4.0"
            Dim intTest As Integer = 0
            Dim result As String

            'Local BMS Install
            If blnVersion Then
                strValue = "baseDir"
                strKey = "Benchmark Sims"
                strSubKey = "Falcon BMS "
                strSubdir = strBase & intVersion
                ' A lookup that returns an empty value moves to the next subkey name and loops
                ' again. Any non-empty value, or an exception, reaches the Exit While after the
                ' Try.
                While True
                    Try
                        Using RH As New clsRegistryHelper
                        result = RH.GetValue(clsRegistryHelper.RegistryHive.LocalMachine, strKey, strSubKey, strSubdir, strValue)

                        If result = "" Then
                            ' There are sixteen names in all: "4.37" and then fifteen variants.
                            ' The empty result that comes after the fifteenth variant throws.
                            If intTest >= 15 Then
                                ' Running out of names throws, so the MicroProse fallback in the
                                ' Catch runs and sets the install label text. The fallback also
                                ' runs when a lookup or label update throws.
                                Throw New Exception("No Benchmark Sims registry entry")
                            End If
                            intTest += 1

                            ' Each version step down is followed by its Internal and Dev variants.
                            ' The sequence is 4.37, then 4.36, "4.36 (Internal)", "4.36 (Dev)",
                            ' then 4.35 and its two variants, and so on down to "4.32 (Dev)" at
                            ' intTest 15. The else branch runs at 1, 4, 7, 10 and 13.
                            If intTest = 2 Or intTest = 5 Or intTest = 8 Or intTest = 11 Or intTest = 14 Then
                                strSubdir = strBase & intVersion & " (Internal)"
                            ElseIf intTest = 3 Or intTest = 6 Or intTest = 9 Or intTest = 12 Or intTest = 15 Then
                                strSubdir = strBase & intVersion & " (Dev)"
                            Else
                                intVersion -= 1
                                strSubdir = strBase & intVersion
                            End If

                            ' Every pass builds a new helper; Using disposes the one from a failed
                            ' lookup before the next try.
                            Continue While
                        End If

                        ' The registry value is taken as a folder, and the launcher file is looked
                        ' for inside it.
                        result &= "\Launcher.exe"
                        If System.IO.File.Exists(result) Then
                            FoundInstall = result
                            Dim finalInstall As String
                            ' Mid is 1-based. A path of 70 characters shows characters 1 to 40,
                            ' then "... ", then characters 50 to 70, which are the last 21
                            ' characters, 65 characters in all.
                            If result.Length > 60 Then
                                finalInstall = Mid(result, 1, 40) & "... " & Mid(result, result.Length - 20, result.Length)
                            Else
                                finalInstall = result
                            End If

                            fclsStartPicture.lblFalconInstall.Text = "Local Falcon install: " & finalInstall
                            fclsStartPicture.lblFalconInstall.ForeColor = Drawing.Color.Blue
                            blrResults = True

                        Else
                            ' This path does not fall back to the MicroProse key, because only an
                            ' exception leads there.
                            fclsStartPicture.lblFalconInstall.ForeColor = Drawing.Color.Red
                            fclsStartPicture.lblFalconInstall.Text = "Local Falcon install: could not find Launcher.exe"
                            blrResults = False
                        End If
                        End Using
                    Catch ex As Exception
                        'Try BMS++ setup
                        strKey = "MicroProse"
                        ' strValue is still baseDir. F4-BMS.exe is appended and shown in blue
                        ' without checking that the file exists, and FoundInstall is not set on
                        ' this path.
                        strSubKey = "Falcon"
                        strSubdir = "\4.0"

                        Try
                            Using RH As New clsRegistryHelper
                                result = RH.GetValue(clsRegistryHelper.RegistryHive.LocalMachine, strKey, strSubKey, strSubdir, strValue)
                                If result <> "" Then
                                    result &= "\F4-BMS.exe"
                                    fclsStartPicture.lblFalconInstall.ForeColor = Drawing.Color.Blue
                                    fclsStartPicture.lblFalconInstall.Text = "Local Falcon install: " & result
                                Else
                                    fclsStartPicture.lblFalconInstall.ForeColor = Drawing.Color.Red
                                    fclsStartPicture.lblFalconInstall.Text = "No local Falcon install found"
                                End If
                            End Using
                        Catch ex2 As Exception
                            fclsStartPicture.lblFalconInstall.ForeColor = Drawing.Color.Red
                            fclsStartPicture.lblFalconInstall.Text = "No local Falcon install found"
                        End Try


                    End Try
                    ' Reached after a non-empty lookup or after the fallback in the Catch, so the
                    ' loop never runs a second pass from here.
                    Exit While
                End While
                fclsStartPicture.lblFalconInstall.Visible = True
            Else
                'Local AF Install
                strValue = "baseDir"
                ' AF makes a single lookup with no loop over versions. Blue needs both a non-empty
                ' value and FalconAF.exe in that folder.
                strKey = "Lead Pursuit"
                strSubKey = "Battlefield Operations"
                strSubdir = "\Falcon"

                Try
                    Using RH As New clsRegistryHelper
                        result = RH.GetValue(clsRegistryHelper.RegistryHive.LocalMachine, strKey, strSubKey, strSubdir, strValue)

                        ' A non-empty value whose folder holds the executable is shown in blue.
                        ' Otherwise, or on an exception, the red text is shown.
                        If result <> "" AndAlso System.IO.File.Exists(result & "\FalconAF.exe") Then
                            result &= "\FalconAF.exe"
                            fclsStartPicture.lblFalconInstall.ForeColor = Drawing.Color.Blue
                            fclsStartPicture.lblFalconInstall.Text = "Local Falcon install: " & result
                        Else
                            fclsStartPicture.lblFalconInstall.ForeColor = Drawing.Color.Red
                            fclsStartPicture.lblFalconInstall.Text = "No local Falcon install found"
                        End If
                        fclsStartPicture.Update()
                    End Using
                Catch ex2 As Exception
                    fclsStartPicture.lblFalconInstall.ForeColor = Drawing.Color.Red
                    fclsStartPicture.lblFalconInstall.Text = "No local Falcon install found"
                    fclsStartPicture.Update()
                End Try
                fclsStartPicture.lblFalconInstall.Visible = True
                fclsStartPicture.Update()
            End If
        End Sub

        ''' <summary>
        ''' Declared without As, so the function returns Object, and the caller's Not turns the
        ''' boxed Boolean back into a Boolean. On the BMS path, Launcher.exe is preferred over
        ''' F4-BMS.exe. The label shows only the folder, without the executable name.
        ''' </summary>
        Private Function LastInstall(ByVal Dir As String, ByVal blnVersion As Boolean)
            Dim fullDir As String
            Dim blnGood As Boolean = False
            If blnVersion Then
                fullDir = Dir & "\Launcher.exe"
                If System.IO.File.Exists(fullDir) Then
                    blnGood = True
                Else
                    fullDir = Dir & "\F4-BMS.exe"
                    If System.IO.File.Exists(fullDir) Then
                        blnGood = True
                    End If
                End If
            Else
                fullDir = Dir & "\FalconAF.exe"
                If System.IO.File.Exists(fullDir) Then
                    blnGood = True
                End If
            End If
            If blnGood Then
                Dim data As String
                Dim left As Integer

                ' The same truncation as in FindFalconInstall. The last 21 characters kept always
                ' include the whole backslash and file name, because "\FalconAF.exe", the longest
                ' of the three, has 13 characters.
                If fullDir.Length > 60 Then
                    data = Mid(fullDir, 1, 40) & "... " & Mid(fullDir, fullDir.Length - 20, fullDir.Length)
                Else
                    data = fullDir
                End If

                'find last \ and remove string from there
                left = data.LastIndexOf("\")
                ' LastIndexOf is 0-based, so Mid(data, 1, left) keeps the text before the last
                ' backslash. For example, "C:\BMS\Launcher.exe" gives left 6 and "C:\BMS". With an
                ' empty Dir, left is 0 and the shown folder is "".
                Try
                    data = Mid(data, 1, left)
                Catch ex As Exception
                    data = data
                End Try
                fclsStartPicture.lblFalconInstall.Text = "Local Falcon install: " & data
                fclsStartPicture.lblFalconInstall.ForeColor = Drawing.Color.Blue
                fclsStartPicture.lblFalconInstall.Visible = True
                fclsStartPicture.Refresh()

            End If

            Return blnGood
        End Function

        ''' <summary>
        ''' Single-instance means a second launch passes control to this running instance instead of
        ''' starting another. The application ends when fclsMain closes, even if the splash form is
        ''' still open.
        ''' </summary>
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = True
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            ' The framework calls this after the Startup handler returns, so fclsMain can read
            ' FoundInstall and the Setup.ini that Startup prepared.
            MainForm = My.Forms.fclsMain
        End Sub
    End Class

End Namespace
