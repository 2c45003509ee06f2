' Backs several data-card pages: picking and scaling plan pictures, saving and loading the
' codeword and package-timing text boxes as INI files, switching the flight-plan coordinate mode,
' and exporting the comm card as an image. Each button handler opens a file dialog that starts in
' fclsMain.DataCardPath and passes the chosen path to a helper. The INI helpers go through clsIni
' with a fixed section name and a fixed key for each text box. The picture loaders replace a
' bmp…Plan field with a scaled copy and show it as the matching picture box's background. All
' three comm exports start from the bitmap built by CreateJpgComm.
Imports System.Drawing.Drawing2D
Imports System.IO

Partial Public Class cntDataCard
   Inherits System.Windows.Forms.UserControl

#Region "Target Plan"
   ''' <summary>
   ''' Clicking the target-plan picture lets the user pick a replacement image, which LoadTargetPlan
   ''' then scales into the picture box.
   ''' </summary>
   Private Sub picTargetPlan_Click(sender As Object, e As System.EventArgs) Handles picTargetPlan.Click
      Dim Dlg As New OpenFileDialog
      Dim Path As String
      Dim File As String

      ' Path ends in a backslash, so File is a full path inside the PlanPic folder and the dialog
      ' opens there with TargetPlan.jpg preselected.
      Path = fclsMain.DataCardPath & "PlanPic\" : File = Path & "TargetPlan.jpg"

      With Dlg
         .InitialDirectory = Path
         .FileName = File
         ' Cancelling the dialog leaves the current target-plan picture as it is.
         If .ShowDialog = Windows.Forms.DialogResult.OK Then
            LoadTargetPlan(.FileName)
         End If
      End With
   End Sub
#End Region

#Region "Codewords"
   Private Sub btnSaveCodewords_Click(sender As Object, e As System.EventArgs) Handles btnSaveCodewords.Click
      SaveCodeWords()
   End Sub
   ''' <summary>
   ''' Writes every codeword text box to one INI file the user chooses, using one key per box under
   ''' the section "Codewords".
   ''' </summary>
   Private Sub SaveCodeWords()
      Dim Dlg As New SaveFileDialog
      Dim RWIni As New clsIni
      Dim INIPath As String

      INIPath = fclsMain.DataCardPath & "\Codewords.ini"

      With Dlg
         .Title = "Save Codewords"
         .FileName = "Codewords.ini"
         .InitialDirectory = fclsMain.DataCardPath
         .DefaultExt = "ini"
         .Filter = "(*.ini)|*.ini"
      End With

      ' Nothing is written unless the user confirms the dialog, and the dialog's file name then
      ' decides the file that is written.
      If Dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
         INIPath = Dlg.FileName
         ' Each key must match the key LoadCodeWords reads for the same box, spelling included, or
         ' saved values will not come back into that box.
         RWIni.INIWrite(INIPath, "Codewords", "AsFragged", txtAsFragged.Text)
         RWIni.INIWrite(INIPath, "Codewords", "OnStation", txtOnStation.Text)
         RWIni.INIWrite(INIPath, "Codewords", "OffStation", txtOffStation.Text)
         RWIni.INIWrite(INIPath, "Codewords", "Pushing", txtPushing.Text)
         RWIni.INIWrite(INIPath, "Codewords", "ReqRolex", txtReqRolex.Text)
         RWIni.INIWrite(INIPath, "Codewords", "Rolex", txtRolex.Text)
         RWIni.INIWrite(INIPath, "Codewords", "MissionAbort", txtMissionAbort.Text)
         RWIni.INIWrite(INIPath, "Codewords", "PackageAbort", txtPackageAbort.Text)
         ' The key is spelled "MissionSucces" in both save and load, and existing files depend on
         ' that spelling.
         RWIni.INIWrite(INIPath, "Codewords", "MissionSucces", txtMissionSucc.Text)
         RWIni.INIWrite(INIPath, "Codewords", "MissionUnSucces", txtMissionUnSucc.Text)
         RWIni.INIWrite(INIPath, "Codewords", "BombJett", txtBombJett.Text)
         RWIni.INIWrite(INIPath, "Codewords", "Amr", txtAMR.Text)
         RWIni.INIWrite(INIPath, "Codewords", "WfZoneActive", txtWfZoneActive.Text)
         RWIni.INIWrite(INIPath, "Codewords", "WfZoneCancelled", txtWfZoneCancelled.Text)
         RWIni.INIWrite(INIPath, "Codewords", "AttPriTgt", txtAttPriTgt.Text)
         RWIni.INIWrite(INIPath, "Codewords", "AttSecTgt", txtAttSecTgt.Text)
         RWIni.INIWrite(INIPath, "Codewords", "AttSucc", txtAttSucc.Text)
         RWIni.INIWrite(INIPath, "Codewords", "AttUnSucc", txtAttUnSucc.Text)
         RWIni.INIWrite(INIPath, "Codewords", "TgtObs", txtTgtObs.Text)
         RWIni.INIWrite(INIPath, "Codewords", "Reattack", txtReattack.Text)
         RWIni.INIWrite(INIPath, "Codewords", "LastOfTgt", txtLastOfTgt.Text)
         RWIni.INIWrite(INIPath, "Codewords", "Rtb", txtRtb.Text)
         RWIni.INIWrite(INIPath, "Codewords", "Spoofing", txtSpoofing.Text)
         RWIni.INIWrite(INIPath, "Codewords", "ChatterMarkPri", txtChatterMarkPri.Text)
         RWIni.INIWrite(INIPath, "Codewords", "ChatterMarkSec", txtChatterMarkSec.Text)
         RWIni.INIWrite(INIPath, "Codewords", "ChatterMarkTer", txtChatterMarkTer.Text)
         RWIni.INIWrite(INIPath, "Codewords", "ChatterMarkHq", txtChatterMarkHq.Text)
         RWIni.INIWrite(INIPath, "Codewords", "LameDuck", txtLameDuck.Text)
         RWIni.INIWrite(INIPath, "Codewords", "WoundedBird", txtWoundedBird.Text)
         RWIni.INIWrite(INIPath, "Codewords", "Bailout", txtBailout.Text)
         RWIni.INIWrite(INIPath, "Codewords", "EscortRoll", txtEscortRoll.Text)
         ' The two free rows are each stored as a name key and a code key, numbered 1 and 2 to
         ' match txtExtra1_x and txtExtra2_x.
         RWIni.INIWrite(INIPath, "Codewords", "OpenName1", txtExtra1_1.Text)
         RWIni.INIWrite(INIPath, "Codewords", "OpenCode1", txtExtra1_2.Text)
         RWIni.INIWrite(INIPath, "Codewords", "OpenName2", txtExtra2_1.Text)
         RWIni.INIWrite(INIPath, "Codewords", "OpenCode2", txtExtra2_2.Text)
      End If
   End Sub
   Private Sub btnLoadCodewords_Click(sender As Object, e As System.EventArgs) Handles btnLoadCodewords.Click
      LoadCodeWords()
   End Sub
   ''' <summary>
   ''' Fills the codeword text boxes from an INI file the user picks, reading the same section and
   ''' keys that SaveCodeWords writes.
   ''' </summary>
   Private Sub LoadCodeWords()
      Dim Dlg As New OpenFileDialog
      Dim RWINI As New clsIni
      Dim INIPath As String

      INIPath = fclsMain.DataCardPath & "\Codewords.ini"

      With Dlg
         .Title = "Load Codewords"
         .FileName = "Codewords.ini"
         .InitialDirectory = fclsMain.DataCardPath
         .DefaultExt = "ini"
         .Filter = "(*.ini)|*.ini"
      End With

      ' On cancel no box is touched. On OK every box is overwritten with whatever INIRead returns
      ' for its key.
      If Dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
         INIPath = Dlg.FileName
         ' Boxes are read one at a time with no rollback, so an exception in a later read leaves
         ' the earlier boxes already changed.
         txtAsFragged.Text = RWINI.INIRead(INIPath, "Codewords", "AsFragged")
         txtOnStation.Text = RWINI.INIRead(INIPath, "Codewords", "OnStation")
         txtOffStation.Text = RWINI.INIRead(INIPath, "Codewords", "OffStation")
         txtPushing.Text = RWINI.INIRead(INIPath, "Codewords", "Pushing")
         txtReqRolex.Text = RWINI.INIRead(INIPath, "Codewords", "ReqRolex")
         txtRolex.Text = RWINI.INIRead(INIPath, "Codewords", "Rolex")
         txtMissionAbort.Text = RWINI.INIRead(INIPath, "Codewords", "MissionAbort")
         txtPackageAbort.Text = RWINI.INIRead(INIPath, "Codewords", "PackageAbort")
         txtMissionSucc.Text = RWINI.INIRead(INIPath, "Codewords", "MissionSucces")
         txtMissionUnSucc.Text = RWINI.INIRead(INIPath, "Codewords", "MissionUnSucces")
         txtBombJett.Text = RWINI.INIRead(INIPath, "Codewords", "BombJett")
         txtAMR.Text = RWINI.INIRead(INIPath, "Codewords", "Amr")
         txtWfZoneActive.Text = RWINI.INIRead(INIPath, "Codewords", "WfZoneActive")
         txtWfZoneCancelled.Text = RWINI.INIRead(INIPath, "Codewords", "WfZoneCancelled")
         txtAttPriTgt.Text = RWINI.INIRead(INIPath, "Codewords", "AttPriTgt")
         txtAttSecTgt.Text = RWINI.INIRead(INIPath, "Codewords", "AttSecTgt")
         txtAttSucc.Text = RWINI.INIRead(INIPath, "Codewords", "AttSucc")
         txtAttUnSucc.Text = RWINI.INIRead(INIPath, "Codewords", "AttUnSucc")
         txtTgtObs.Text = RWINI.INIRead(INIPath, "Codewords", "TgtObs")
         txtReattack.Text = RWINI.INIRead(INIPath, "Codewords", "Reattack")
         txtLastOfTgt.Text = RWINI.INIRead(INIPath, "Codewords", "LastOfTgt")
         txtRtb.Text = RWINI.INIRead(INIPath, "Codewords", "Rtb")
         txtSpoofing.Text = RWINI.INIRead(INIPath, "Codewords", "Spoofing")
         txtChatterMarkPri.Text = RWINI.INIRead(INIPath, "Codewords", "ChatterMarkPri")
         txtChatterMarkSec.Text = RWINI.INIRead(INIPath, "Codewords", "ChatterMarkSec")
         txtChatterMarkTer.Text = RWINI.INIRead(INIPath, "Codewords", "ChatterMarkTer")
         txtChatterMarkHq.Text = RWINI.INIRead(INIPath, "Codewords", "ChatterMarkHq")
         txtLameDuck.Text = RWINI.INIRead(INIPath, "Codewords", "LameDuck")
         txtWoundedBird.Text = RWINI.INIRead(INIPath, "Codewords", "WoundedBird")
         txtBailout.Text = RWINI.INIRead(INIPath, "Codewords", "Bailout")
         txtEscortRoll.Text = RWINI.INIRead(INIPath, "Codewords", "EscortRoll")
         txtExtra1_1.Text = RWINI.INIRead(INIPath, "Codewords", "OpenName1")
         txtExtra1_2.Text = RWINI.INIRead(INIPath, "Codewords", "OpenCode1")
         txtExtra2_1.Text = RWINI.INIRead(INIPath, "Codewords", "OpenName2")
         txtExtra2_2.Text = RWINI.INIRead(INIPath, "Codewords", "OpenCode2")
      End If
   End Sub
#End Region

#Region "Package Timing"
   Private Sub btnSavePackageTiming_Click(sender As Object, e As System.EventArgs) Handles btnSavePackageTiming.Click
      SavePackageTiming()
   End Sub
   ''' <summary>
   ''' Saves the package-timing text boxes to a user-chosen INI file under the section
   ''' "PackageTiming", one key per box.
   ''' </summary>
   Private Sub SavePackageTiming()
      Dim Dlg As New SaveFileDialog
      Dim RWIni As New clsIni
      Dim INIPath As String

      INIPath = fclsMain.DataCardPath & "\PackageTiming.ini"

      With Dlg
         .Title = "Save Package Timing"
         .FileName = "PackageTiming.ini"
         .InitialDirectory = fclsMain.DataCardPath
         .DefaultExt = "ini"
         .Filter = "(*.ini)|*.ini"
      End With

      If Dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
         INIPath = Dlg.FileName
         ' The ten Ramrod keys are numbered 0 to 9 and follow the text-box suffixes, so adding a
         ' box means adding a key here and in LoadPackageTiming.
         RWIni.INIWrite(INIPath, "PackageTiming", "Ramrod_0", txtRamrod_0.Text)
         RWIni.INIWrite(INIPath, "PackageTiming", "Ramrod_1", txtRamrod_1.Text)
         RWIni.INIWrite(INIPath, "PackageTiming", "Ramrod_2", txtRamrod_2.Text)
         RWIni.INIWrite(INIPath, "PackageTiming", "Ramrod_3", txtRamrod_3.Text)
         RWIni.INIWrite(INIPath, "PackageTiming", "Ramrod_4", txtRamrod_4.Text)
         RWIni.INIWrite(INIPath, "PackageTiming", "Ramrod_5", txtRamrod_5.Text)
         RWIni.INIWrite(INIPath, "PackageTiming", "Ramrod_6", txtRamrod_6.Text)
         RWIni.INIWrite(INIPath, "PackageTiming", "Ramrod_7", txtRamrod_7.Text)
         RWIni.INIWrite(INIPath, "PackageTiming", "Ramrod_8", txtRamrod_8.Text)
         RWIni.INIWrite(INIPath, "PackageTiming", "Ramrod_9", txtRamrod_9.Text)
         RWIni.INIWrite(INIPath, "PackageTiming", "Balt", txtBalt.Text)
         RWIni.INIWrite(INIPath, "PackageTiming", "Bhead", txtBhead.Text)
         RWIni.INIWrite(INIPath, "PackageTiming", "Bnum", txtBnum.Text)
         RWIni.INIWrite(INIPath, "PackageTiming", "Bfuel", txtBfuel.Text)
         RWIni.INIWrite(INIPath, "PackageTiming", "RollCall", txtRollCall.Text)
         RWIni.INIWrite(INIPath, "PackageTiming", "EobUpdate", txtEobUpdate.Text)
         ' Each timing event (TakeOffToPush, TotWindow, ReAttackWindow, LastOut) is saved as a
         ' group of six keys: the base name, then Callsign, Pri, Sec, Ter and Hq suffixes.
         RWIni.INIWrite(INIPath, "PackageTiming", "TakeOffToPush", txtTakeOffToPush.Text)
         RWIni.INIWrite(INIPath, "PackageTiming", "TakeOffToPushCallsign", txtTakeOffToPushCallsign.Text)
         RWIni.INIWrite(INIPath, "PackageTiming", "TakeOffToPushPri", txtTakeOffToPushPri.Text)
         RWIni.INIWrite(INIPath, "PackageTiming", "TakeOffToPushSec", txtTakeOffToPushSec.Text)
         RWIni.INIWrite(INIPath, "PackageTiming", "TakeOffToPushTer", txtTakeOffToPushTer.Text)
         RWIni.INIWrite(INIPath, "PackageTiming", "TakeOffToPushHq", txtTakeOffToPushHq.Text)
         RWIni.INIWrite(INIPath, "PackageTiming", "TotWindow", txtTotWindow.Text)
         RWIni.INIWrite(INIPath, "PackageTiming", "TotWindowCallsign", txtTotWindowCallsign.Text)
         RWIni.INIWrite(INIPath, "PackageTiming", "TotWindowPri", txtTotWindowPri.Text)
         RWIni.INIWrite(INIPath, "PackageTiming", "TotWindowSec", txtTotWindowSec.Text)
         RWIni.INIWrite(INIPath, "PackageTiming", "TotWindowTer", txtTotWindowTer.Text)
         RWIni.INIWrite(INIPath, "PackageTiming", "TotWindowHq", txtTotWindowHq.Text)
         RWIni.INIWrite(INIPath, "PackageTiming", "ReAttackWindow", txtReAttackWindow.Text)
         RWIni.INIWrite(INIPath, "PackageTiming", "ReAttackWindowCallsign", txtReAttackWindowCallsign.Text)
         RWIni.INIWrite(INIPath, "PackageTiming", "ReAttackWindowPri", txtReAttackWindowPri.Text)
         RWIni.INIWrite(INIPath, "PackageTiming", "ReAttackWindowSec", txtReAttackWindowSec.Text)
         RWIni.INIWrite(INIPath, "PackageTiming", "ReAttackWindowTer", txtReAttackWindowTer.Text)
         RWIni.INIWrite(INIPath, "PackageTiming", "ReAttackWindowHq", txtReAttackWindowHq.Text)
         RWIni.INIWrite(INIPath, "PackageTiming", "LastOut", txtLastOut.Text)
         RWIni.INIWrite(INIPath, "PackageTiming", "LastOutCallsign", txtLastOutCallsign.Text)
         RWIni.INIWrite(INIPath, "PackageTiming", "LastOutPri", txtLastOutPri.Text)
         RWIni.INIWrite(INIPath, "PackageTiming", "LastOutSec", txtLastOutSec.Text)
         RWIni.INIWrite(INIPath, "PackageTiming", "LastOutTer", txtLastOutTer.Text)
         RWIni.INIWrite(INIPath, "PackageTiming", "LastOutHq", txtLastOutHq.Text)
      End If
   End Sub
   Private Sub btnLoadPackageTiming_Click(sender As Object, e As System.EventArgs) Handles btnLoadPackageTiming.Click
      LoadPackageTiming()
   End Sub
   ''' <summary>
   ''' Reverse of SavePackageTiming: reads the same keys back into the same boxes, so the two key
   ''' lists must be kept in step.
   ''' </summary>
   Private Sub LoadPackageTiming()
      Dim Dlg As New OpenFileDialog
      Dim RWIni As New clsIni
      Dim INIPath As String

      INIPath = fclsMain.DataCardPath & "\PackageTiming.ini"

      With Dlg
         .Title = "Load Package Timing"
         .FileName = "PackageTiming.ini"
         .InitialDirectory = fclsMain.DataCardPath
         .DefaultExt = "ini"
         .Filter = "(*.ini)|*.ini"
      End With

      If Dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
         INIPath = Dlg.FileName
         ' Only the keys listed here are read, so extra keys in the file are ignored.
         txtRamrod_0.Text = RWIni.INIRead(INIPath, "PackageTiming", "Ramrod_0")
         txtRamrod_1.Text = RWIni.INIRead(INIPath, "PackageTiming", "Ramrod_1")
         txtRamrod_2.Text = RWIni.INIRead(INIPath, "PackageTiming", "Ramrod_2")
         txtRamrod_3.Text = RWIni.INIRead(INIPath, "PackageTiming", "Ramrod_3")
         txtRamrod_4.Text = RWIni.INIRead(INIPath, "PackageTiming", "Ramrod_4")
         txtRamrod_5.Text = RWIni.INIRead(INIPath, "PackageTiming", "Ramrod_5")
         txtRamrod_6.Text = RWIni.INIRead(INIPath, "PackageTiming", "Ramrod_6")
         txtRamrod_7.Text = RWIni.INIRead(INIPath, "PackageTiming", "Ramrod_7")
         txtRamrod_8.Text = RWIni.INIRead(INIPath, "PackageTiming", "Ramrod_8")
         txtRamrod_9.Text = RWIni.INIRead(INIPath, "PackageTiming", "Ramrod_9")
         txtBalt.Text = RWIni.INIRead(INIPath, "PackageTiming", "Balt")
         txtBhead.Text = RWIni.INIRead(INIPath, "PackageTiming", "Bhead")
         txtBnum.Text = RWIni.INIRead(INIPath, "PackageTiming", "Bnum")
         txtBfuel.Text = RWIni.INIRead(INIPath, "PackageTiming", "Bfuel")
         txtRollCall.Text = RWIni.INIRead(INIPath, "PackageTiming", "RollCall")
         txtEobUpdate.Text = RWIni.INIRead(INIPath, "PackageTiming", "EobUpdate")
         txtTakeOffToPush.Text = RWIni.INIRead(INIPath, "PackageTiming", "TakeOffToPush")
         txtTakeOffToPushCallsign.Text = RWIni.INIRead(INIPath, "PackageTiming", "TakeOffToPushCallsign")
         txtTakeOffToPushPri.Text = RWIni.INIRead(INIPath, "PackageTiming", "TakeOffToPushPri")
         txtTakeOffToPushSec.Text = RWIni.INIRead(INIPath, "PackageTiming", "TakeOffToPushSec")
         txtTakeOffToPushTer.Text = RWIni.INIRead(INIPath, "PackageTiming", "TakeOffToPushTer")
         txtTakeOffToPushHq.Text = RWIni.INIRead(INIPath, "PackageTiming", "TakeOffToPushHq")
         txtTotWindow.Text = RWIni.INIRead(INIPath, "PackageTiming", "TotWindow")
         txtTotWindowCallsign.Text = RWIni.INIRead(INIPath, "PackageTiming", "TotWindowCallsign")
         txtTotWindowPri.Text = RWIni.INIRead(INIPath, "PackageTiming", "TotWindowPri")
         txtTotWindowSec.Text = RWIni.INIRead(INIPath, "PackageTiming", "TotWindowSec")
         txtTotWindowTer.Text = RWIni.INIRead(INIPath, "PackageTiming", "TotWindowTer")
         txtTotWindowHq.Text = RWIni.INIRead(INIPath, "PackageTiming", "TotWindowHq")
         txtReAttackWindow.Text = RWIni.INIRead(INIPath, "PackageTiming", "ReAttackWindow")
         txtReAttackWindowCallsign.Text = RWIni.INIRead(INIPath, "PackageTiming", "ReAttackWindowCallsign")
         txtReAttackWindowPri.Text = RWIni.INIRead(INIPath, "PackageTiming", "ReAttackWindowPri")
         txtReAttackWindowSec.Text = RWIni.INIRead(INIPath, "PackageTiming", "ReAttackWindowSec")
         txtReAttackWindowTer.Text = RWIni.INIRead(INIPath, "PackageTiming", "ReAttackWindowTer")
         txtReAttackWindowHq.Text = RWIni.INIRead(INIPath, "PackageTiming", "ReAttackWindowHq")
         txtLastOut.Text = RWIni.INIRead(INIPath, "PackageTiming", "LastOut")
         txtLastOutCallsign.Text = RWIni.INIRead(INIPath, "PackageTiming", "LastOutCallsign")
         txtLastOutPri.Text = RWIni.INIRead(INIPath, "PackageTiming", "LastOutPri")
         txtLastOutSec.Text = RWIni.INIRead(INIPath, "PackageTiming", "LastOutSec")
         txtLastOutTer.Text = RWIni.INIRead(INIPath, "PackageTiming", "LastOutTer")
         txtLastOutHq.Text = RWIni.INIRead(INIPath, "PackageTiming", "LastOutHq")
      End If
   End Sub
#End Region

#Region "General functions"
   ''' <summary>
   ''' Switches the flight-plan coordinate display between latitude/longitude and bearing/distance,
   ''' then redraws the plan in the new mode.
   ''' </summary>
   Public Sub SetSwing()

      ' blnSwing True means bearing/distance mode, so calling this twice returns to the starting
      ' mode.
      If blnSwing = True Then
         blnSwing = False : lblLat.Text = "Latitude" : lblLon.Text = "Longitude"
      Else
         blnSwing = True : lblLat.Text = "Brg" : lblLon.Text = "Dist"
      End If
      ' The flag and labels are already switched before the refill, so if FillFltPlan throws, the
      ' exception is dropped and the page stays in the new mode.
      Try
         FillFltPlan()
      Catch ex As Exception

      End Try
   End Sub
   ''' <summary>
   ''' Loads an image file and fits it into a 369 by 260 box, keeping its aspect ratio, then shows
   ''' it as the reform-plan background and refreshes the control.
   ''' </summary>
   Private Sub LoadReformPlan(ByVal fName As String)
      Dim Scale As Single
      Dim Scale_y As Single
      Dim Scale_x As Single
      Dim resized_bitmap As Bitmap
      Dim new_gr As Graphics

      ' A path that does not exist leaves the current picture and field unchanged, with no
      ' message.
      If File.Exists(fName) Then
         ' The file is read fully into memory before decoding, so the bitmap holds no open handle
         ' on the file itself.
         bmpReformPlan = Bitmap.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(fName)))

         ' Scale is the inverse of the larger ratio, so the limiting side fits exactly. For
         ' example, 738x260 gives ratios 1 and 2, Scale 0.5 and a 369x130 result. A 100x50 image
         ' gives ratios of about 0.19 and 0.27, so it is enlarged to about 369x185.
         Scale_y = bmpReformPlan.Height / 260 'sizes of printout area
         Scale_x = bmpReformPlan.Width / 369
         If Scale_y >= Scale_x Then
             Scale = 1 / Scale_y
         Else
             Scale = 1 / Scale_x
         End If

         ' CInt rounds each scaled side to the nearest whole pixel.
         resized_bitmap = New Bitmap(CInt(bmpReformPlan.Width * Scale), CInt(bmpReformPlan.Height * Scale))
         new_gr = Graphics.FromImage(resized_bitmap)

         ' The image is stretched one pixel past the canvas on the right and bottom, and that
         ' extra row and column are clipped away.
         new_gr.DrawImage(bmpReformPlan, 0, 0, resized_bitmap.Width + 1, resized_bitmap.Height + 1)
         new_gr.Dispose()
         ' The full-size decoded bitmap is released once drawn, and only the scaled copy is kept
         ' in the field.
         bmpReformPlan.Dispose()

         bmpReformPlan = resized_bitmap

         ' The picture box shows the object stored in the field, so disposing bmpReformPlan
         ' elsewhere would also affect what is displayed.
         picReformPlan.BackgroundImage = bmpReformPlan

         ' Only the reform-plan loader forces a repaint of the whole control here.
         Me.Refresh()
      End If
   End Sub
   ''' <summary>
   ''' Same fit-to-box steps as LoadReformPlan, but with a 767 by 261 box for the holding plan, and
   ''' without the explicit refresh.
   ''' </summary>
   Private Sub LoadHoldingPlan(ByVal fName As String)
      Dim Scale As Single
      Dim Scale_y As Single
      Dim Scale_x As Single
      Dim resized_bitmap As Bitmap
      Dim new_gr As Graphics

      If File.Exists(fName) Then
         bmpHoldingPlan = Bitmap.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(fName)))

         ' Example: a 1534x261 image gives ratios 1 and 2, so Scale is 0.5 and the result is
         ' 767x131.
         Scale_y = bmpHoldingPlan.Height / 261 'sizes of printout area
         Scale_x = bmpHoldingPlan.Width / 767
         If Scale_y >= Scale_x Then
             Scale = 1 / Scale_y
         Else
             Scale = 1 / Scale_x
         End If

         resized_bitmap = New Bitmap(CInt(bmpHoldingPlan.Width * Scale), CInt(bmpHoldingPlan.Height * Scale))
         new_gr = Graphics.FromImage(resized_bitmap)

         new_gr.DrawImage(bmpHoldingPlan, 0, 0, resized_bitmap.Width + 1, resized_bitmap.Height + 1)
         new_gr.Dispose()
         bmpHoldingPlan.Dispose()

         bmpHoldingPlan = resized_bitmap

         picHoldingPlan.BackgroundImage = bmpHoldingPlan
      End If
   End Sub
   ''' <summary>
   ''' Same fit-to-box steps as LoadReformPlan, with a 762 by 202 box for the ingress plan, and no
   ''' explicit refresh.
   ''' </summary>
   Private Sub LoadIngressPlan(ByVal fName As String)
      Dim Scale As Single
      Dim Scale_y As Single
      Dim Scale_x As Single
      Dim resized_bitmap As Bitmap
      Dim new_gr As Graphics

      If File.Exists(fName) Then
         bmpIngressPlan = Bitmap.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(fName)))

         ' Example: a 381x404 image gives ratios 2 and 0.5, so height limits, Scale is 0.5 and the
         ' result is 191x202 after rounding 190.5.
         Scale_y = bmpIngressPlan.Height / 202 'sizes of printout area
         Scale_x = bmpIngressPlan.Width / 762
         If Scale_y >= Scale_x Then
             Scale = 1 / Scale_y
         Else
             Scale = 1 / Scale_x
         End If

         resized_bitmap = New Bitmap(CInt(bmpIngressPlan.Width * Scale), CInt(bmpIngressPlan.Height * Scale))
         new_gr = Graphics.FromImage(resized_bitmap)

         new_gr.DrawImage(bmpIngressPlan, 0, 0, resized_bitmap.Width + 1, resized_bitmap.Height + 1)
         new_gr.Dispose()
         bmpIngressPlan.Dispose()

         bmpIngressPlan = resized_bitmap

         picIngressPlan.BackgroundImage = bmpIngressPlan
      End If
   End Sub
   ''' <summary>
   ''' Same fit-to-box steps as LoadReformPlan, with a 762 by 174 box. It is called from
   ''' picTargetPlan_Click with the file the user picked.
   ''' </summary>
   Private Sub LoadTargetPlan(ByVal fName As String)
      Dim Scale As Single
      Dim Scale_y As Single
      Dim Scale_x As Single
      Dim resized_bitmap As Bitmap
      Dim new_gr As Graphics

      If File.Exists(fName) Then
         bmpTargetPlan = Bitmap.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(fName)))

         ' Example: a 1524x174 image gives ratios 1 and 2, so Scale is 0.5 and the result is
         ' 762x87.
         Scale_y = bmpTargetPlan.Height / 174 'sizes of printout area
         Scale_x = bmpTargetPlan.Width / 762
         If Scale_y >= Scale_x Then
             Scale = 1 / Scale_y
         Else
             Scale = 1 / Scale_x
         End If

         resized_bitmap = New Bitmap(CInt(bmpTargetPlan.Width * Scale), CInt(bmpTargetPlan.Height * Scale))
         new_gr = Graphics.FromImage(resized_bitmap)

         new_gr.DrawImage(bmpTargetPlan, 0, 0, resized_bitmap.Width + 1, resized_bitmap.Height + 1)
         new_gr.Dispose()
         bmpTargetPlan.Dispose()

         bmpTargetPlan = resized_bitmap

         picTargetPlan.BackgroundImage = bmpTargetPlan
      End If
   End Sub
#End Region

#Region "Comm card saving"
   ''' <summary>
   ''' Renders the whole comm card with CreateJpgComm and saves it in the format chosen by the file
   ''' extension. Returns True only when a save was issued.
   ''' </summary>
   Private Function SaveComm(ByVal fName As String) As Boolean
      Dim Ext As String
      Dim Pic As Bitmap

      ' GetExtension includes the leading dot, which is why the checks below compare against
      ' ".jpg", ".bmp" and ".png".
      Ext = Path.GetExtension(fName)

      Pic = CreateJpgComm()

      ' For any other extension no file is written and the function returns the Boolean default,
      ' False.
      If Ext = ".jpg" Then
         SaveImage(Pic, fName, System.Drawing.Imaging.ImageFormat.Jpeg)
         SaveComm = True
      ElseIf Ext = ".bmp" Then
         SaveImage(Pic, fName, System.Drawing.Imaging.ImageFormat.Bmp)
         SaveComm = True
      ElseIf Ext = ".png" Then
         SaveImage(Pic, fName, System.Drawing.Imaging.ImageFormat.Png)
         SaveComm = True
      End If

      ' The rendered bitmap is disposed whether or not a save happened.
      Pic.Dispose()
   End Function
   ''' <summary>
   ''' Saves only the left half of the rendered comm card, for example as one A5 page, in the format
   ''' named by the extension. Returns True only when a save was issued.
   ''' </summary>
   Private Function SaveCommA5Left(ByVal fName As String) As Boolean
      Dim Ext As String
      Dim Pic As Bitmap
      Dim InitialRec As Rectangle
      Dim FinalRec As Rectangle
      Dim NewWidth As Integer
      Dim NewHeight As Integer
      Dim Cnvs As Bitmap
      Dim Grph As Graphics

      Ext = Path.GetExtension(fName)

      Pic = CreateJpgComm()

      ' The half size comes from pnlPage_2's background image, not from the rendered bitmap. The
      ' Double from "/" is rounded to an Integer, so a 2480x3508 page gives a 1240x3508 canvas.
      NewWidth = pnlPage_2.BackgroundImage.Width / 2 : NewHeight = pnlPage_2.BackgroundImage.Height

      Cnvs = New Bitmap(NewWidth, NewHeight)
      Grph = Graphics.FromImage(Cnvs)

      ' Source and destination rectangles are the same size, so the left strip is copied 1:1 with
      ' no scaling.
      InitialRec = New Rectangle(0, 0, NewWidth, NewHeight)
      FinalRec = New Rectangle(0, 0, NewWidth, NewHeight)

      ' The rectangle overload with GraphicsUnit.Pixel treats InitialRec as pixel coordinates
      ' within Pic.
      Grph.DrawImage(Pic, FinalRec, InitialRec, GraphicsUnit.Pixel)

      Grph.Dispose()

      ' The extension is only checked after the crop is drawn, so an unsupported extension still
      ' does the work but writes nothing and returns False.
      If Ext = ".jpg" Then
         SaveImage(Cnvs, fName, System.Drawing.Imaging.ImageFormat.Jpeg)
         SaveCommA5Left = True
      ElseIf Ext = ".bmp" Then
         SaveImage(Cnvs, fName, System.Drawing.Imaging.ImageFormat.Bmp)
         SaveCommA5Left = True
      ElseIf Ext = ".png" Then
         SaveImage(Cnvs, fName, System.Drawing.Imaging.ImageFormat.Png)
         SaveCommA5Left = True
      End If

      Pic.Dispose()
      Cnvs.Dispose()
   End Function
   ''' <summary>
   ''' Saves the right half of the rendered comm card. It matches SaveCommA5Left except for where
   ''' the source strip starts.
   ''' </summary>
   Private Function SaveCommA5Right(ByVal fName As String) As Boolean
      Dim Ext As String
      Dim Pic As Bitmap
      Dim InitialRec As Rectangle
      Dim FinalRec As Rectangle
      Dim NewWidth As Integer
      Dim NewHeight As Integer
      Dim Cnvs As Bitmap
      Dim Grph As Graphics

      Ext = Path.GetExtension(fName)

      Pic = CreateJpgComm()

      NewWidth = pnlPage_2.BackgroundImage.Width / 2 : NewHeight = pnlPage_2.BackgroundImage.Height

      Cnvs = New Bitmap(NewWidth, NewHeight)
      Grph = Graphics.FromImage(Cnvs)

      ' The source strip starts at x = NewWidth, so with a 2480-wide page it copies columns 1240
      ' to 2479 into the canvas starting at column 0.
      InitialRec = New Rectangle(NewWidth, 0, NewWidth, NewHeight)
      FinalRec = New Rectangle(0, 0, NewWidth, NewHeight)

      Grph.DrawImage(Pic, FinalRec, InitialRec, GraphicsUnit.Pixel)

      Grph.Dispose()

      If Ext = ".jpg" Then
         SaveImage(Cnvs, fName, System.Drawing.Imaging.ImageFormat.Jpeg)
         SaveCommA5Right = True
      ElseIf Ext = ".bmp" Then
         SaveImage(Cnvs, fName, System.Drawing.Imaging.ImageFormat.Bmp)
         SaveCommA5Right = True
      ElseIf Ext = ".png" Then
         SaveImage(Cnvs, fName, System.Drawing.Imaging.ImageFormat.Png)
         SaveCommA5Right = True
      End If

      Pic.Dispose()
      Cnvs.Dispose()
   End Function
#End Region

End Class
