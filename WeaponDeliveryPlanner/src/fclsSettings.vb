' Settings form that keeps user preferences in private fields and also edits shared state held on
' fclsMain. On Load it copies the fields and fclsMain values into its labels and checkboxes, and
' each control handler then writes its change straight back. The resolution checkboxes and the
' paper checkboxes each act as a group: a handler stores one value, then SetScreen or SetPaper
' sets every box in that group from it. Choosing a new Launcher.exe runs ChangeFalconLoc, which
' clears the main data, then rereads the theater and campaign information from the new directory.
Imports System.IO

Public Class fclsSettings

#Region "Declarations"

	''' <summary>
	''' Once set through the browse button, this path always ends with a backslash.
	''' </summary>
	Private m_DataCardPath As String
	''' <summary>
	''' Holds one of three resolution strings; SetScreen leaves every box unchanged for any other
	''' value.
	''' </summary>
	Private m_Screen As String
	Private m_LargeMap As Boolean
	Private m_ToolTip As Boolean
	Private m_WindowLoc As Boolean
	Private m_AutoLoad As Boolean
	Private m_KneeUpdater As Boolean

#End Region

#Region "Properites"

	Public Property DataCardPath() As String
		Get
			Return m_DataCardPath
		End Get
		Set(ByVal value As String)
			m_DataCardPath = value
		End Set
	End Property

	Public Property Screen() As String
		Get
			Return m_Screen
		End Get
		Set(ByVal value As String)
			m_Screen = value
		End Set
	End Property

	Public Property Tooltip() As Boolean
		Get
			Return m_ToolTip
		End Get
		Set(ByVal value As Boolean)
			m_ToolTip = value
		End Set
	End Property

	Public Property LargeMap() As Boolean
		Get
			Return m_LargeMap
		End Get
		Set(ByVal value As Boolean)
			m_LargeMap = value
		End Set
	End Property

	Public Property WindowLoc() As Boolean
		Get
			Return m_WindowLoc
		End Get
		Set(ByVal value As Boolean)
			m_WindowLoc = value
		End Set
	End Property

	Public Property AutoLoad() As Boolean
		Get
			Return m_AutoLoad
		End Get
		Set(ByVal value As Boolean)
			m_AutoLoad = value
		End Set
	End Property

	Public Property KneeUpdater() As Boolean
		Get
			Return m_KneeUpdater
		End Get
		Set(ByVal value As Boolean)
			m_KneeUpdater = value
		End Set
	End Property

#End Region

#Region "Form Events"

	Private Sub fclsSettings_Load(sender As Object, e As EventArgs) Handles Me.Load
		SetScreen()
		lblDatacardPath.Text = m_DataCardPath
		txtFalconLoc.Text = fclsMain.strFalconDir
		lblTdfLoc.Text = fclsMain.strTdfLoc
		lblDatabaseLocVal.Text = fclsMain.objectdir
		SetBuild()

		If fclsMain.WeatherFile = "" Then
			lblWeatherFileVal.Text = fclsMain.campaigndir
		Else
			lblWeatherFileVal.Text = fclsMain.WeatherFile
		End If
		SetPaper()
		' Setting these boxes fires their CheckedChanged handlers whenever a value changes, so the
		' tooltip state on fclsMain.cntDTC is applied during Load as well. chbLargeMap reacts only
		' to Click, so setting it here does not reload the map.
		chbShowTooltips.Checked = Tooltip
		chbLargeMap.Checked = m_LargeMap
		chbWindowLoc.Checked = m_WindowLoc
		chbAutoLoadLastMission.Checked = m_AutoLoad
		chbKneeUpdater.Checked = m_KneeUpdater

		Me.Height = 525
		Me.Width = 950

	End Sub

	Private Sub btnResetSide_Click(sender As Object, e As EventArgs) Handles btnResetSide.Click
		fclsMain.Side = -1

		MessageBox.Show("Sides have been reset.", "Message", MessageBoxButtons.OK, MessageBoxIcon.Information)
	End Sub

#End Region

#Region "Control Events"

	Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse.Click
		Dim fdlg As New OpenFileDialog

		' set Windows file dialog parameters
		With fdlg
			.Title = "Point to Falcon Location (Launcher.exe)"
			.InitialDirectory = fclsMain.strFalconDir
			.FileName = "Launcher"
			.DefaultExt = ".exe"
			.Filter = "*.exe|*.exe"
			.Multiselect = False
			.ValidateNames = True
		End With

		' This replaces the folder and file name set in the With block, falling back to C:\ when
		' Launcher.exe is not in the current Falcon directory.
		If File.Exists(fclsMain.strFalconDir + "\Launcher.exe") Then
			fdlg.InitialDirectory = fclsMain.strFalconDir
			fdlg.FileName = "Launcher.exe"
		Else
			fdlg.InitialDirectory = "C:\"
			fdlg.FileName = "Launcher.exe"
		End If

		If fdlg.ShowDialog = DialogResult.OK Then
			' ChangeFalconLoc reads the full exe path from this box and then replaces it with the
			' directory.
			txtFalconLoc.Text = fdlg.FileName
			lblWeatherFileVal.Text = ""
			ChangeFalconLoc()
		End If
		fdlg.Dispose()
		' dispose of the object 

	End Sub

	Private Sub btnBrowseTdf_Click(sender As Object, e As EventArgs) Handles btnBrowseTdf.Click
		Dim fdlg As New OpenFileDialog
		Dim strTdfLoc As String

		strTdfLoc = fclsMain.strFalconDir + "\Data\Terrdata\theaterdefinition"

		' set Windows file dialog parameters
		With fdlg
			.Title = "Point to: theater.lst file in \Data\Terrdata\theaterdefintion"
			.InitialDirectory = strTdfLoc
			.FileName = "theater"
			.DefaultExt = ".lst"
			.Filter = "*.lst|*.lst"
			.Multiselect = False
		End With

		If fdlg.ShowDialog = DialogResult.OK Then

			strTdfLoc = fdlg.FileName

			' The label shows fclsMain.strTdfLoc as ReadTdf leaves it, not the chosen file name
			' directly.
			fclsMain.ReadTdf(strTdfLoc)

			lblTdfLoc.Text = fclsMain.strTdfLoc

		End If
		fdlg.Dispose()
		' dispose of the object
	End Sub

	Private Sub btnBrowseDatacard_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBrowseDatacard.Click

		' A stored path that no longer exists is replaced with the DataCards folder under
		' ProgramPath before the dialog opens.
		If Directory.Exists(DataCardPath) = False Then
			m_DataCardPath = fclsMain.ProgramPath + "\DataCards\"
		End If

		Dim fdlg As New FolderBrowserDialog()
		fdlg.SelectedPath = m_DataCardPath

		If fdlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
			m_DataCardPath = fdlg.SelectedPath
			m_DataCardPath = Trim(m_DataCardPath)

			' Mid with start equal to Length takes the last character. For example, "D:\Cards"
			' becomes "D:\Cards\", while "D:\" is left as it is.
			If Mid(m_DataCardPath, m_DataCardPath.Length, 1) <> "\" Then
				m_DataCardPath += "\"
			End If

			lblDatacardPath.Text = m_DataCardPath
		End If
		fdlg.Dispose()

	End Sub

	Private Sub chb1280_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chb1280.CheckedChanged

		' Only the box being checked acts here. The unchecks that SetScreen makes on the other two
		' boxes fall through, so the handlers do not loop.
		If chb1280.Checked = True Then
			m_Screen = "1280x960"
			SetScreen()
		End If

	End Sub

	Private Sub chb1600_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chb1600.CheckedChanged

		If chb1600.Checked = True Then
			m_Screen = "1600x1200"
			SetScreen()
		End If

	End Sub

	Private Sub chb1920_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chb1920.CheckedChanged
		If chb1920.Checked = True Then
			m_Screen = "1920x1080"
			SetScreen()
		End If

	End Sub

	Private Sub chbLargeMap_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chbLargeMap.Click
		' CheckState converts to Boolean: Unchecked gives False, and Checked or Indeterminate
		' gives True. The map is then reloaded and redrawn at once.
		m_LargeMap = chbLargeMap.CheckState
		fclsMain.LoadMap()
		fclsMain.Draw(True)

	End Sub

	Private Sub chbA4_Click(sender As Object, e As EventArgs) Handles chbA4.Click
		' blnSavePicSize False means A4 and True means A5, and SetPaper shows the boxes from that
		' flag.
		If fclsMain.blnSavePicSize = True Then
			fclsMain.blnSavePicSize = False
		End If
		SetPaper()

	End Sub

	Private Sub chbA5_Click(sender As Object, e As EventArgs) Handles chbA5.Click

		If fclsMain.blnSavePicSize = True Then
			' leave as the default is A4
		Else
			fclsMain.blnSavePicSize = True
		End If
		SetPaper()

	End Sub

	Private Sub chbShowTooltips_CheckedChanged(sender As Object, e As EventArgs) Handles chbShowTooltips.CheckedChanged
		If chbShowTooltips.Checked Then
			m_ToolTip = True
			fclsMain.cntDTC.ttpDtc.Active = True
		Else
			m_ToolTip = False
			fclsMain.cntDTC.ttpDtc.Active = False
		End If

		fclsMain.cntDTC.SetToolTips()
	End Sub

	Private Sub chbWindowLoc_CheckedChanged(sender As Object, e As EventArgs) Handles chbWindowLoc.CheckedChanged
		If chbWindowLoc.Checked Then
			m_WindowLoc = True
		Else
			m_WindowLoc = False
		End If
	End Sub

	Private Sub chbAutoLoadLastMission_CheckedChanged(sender As Object, e As EventArgs) Handles chbAutoLoadLastMission.CheckedChanged
		If chbAutoLoadLastMission.Checked Then
			m_AutoLoad = True
		Else
			m_AutoLoad = False
		End If
	End Sub

	Private Sub chbKneeUpdater_CheckedChanged(sender As Object, e As EventArgs) Handles chbKneeUpdater.CheckedChanged
		If chbKneeUpdater.Checked Then
			m_KneeUpdater = True
		Else
			m_KneeUpdater = False
		End If
	End Sub

#End Region

#Region "Methods"

	Private Sub SetScreen()

		' assign the radiobutton
		If m_Screen = "1280x960" Then
			chb1280.Checked = True
			chb1600.Checked = False
			chb1920.Checked = False
		ElseIf m_Screen = "1600x1200" Then
			chb1280.Checked = False
			chb1600.Checked = True
			chb1920.Checked = False
		ElseIf m_Screen = "1920x1080" Then
			chb1280.Checked = False
			chb1600.Checked = False
			chb1920.Checked = True
		End If

	End Sub

	Private Sub SetPaper()

		If fclsMain.blnSavePicSize Then
			chbA5.Checked = True
			chbA4.Checked = False
		Else
			chbA5.Checked = False
			chbA4.Checked = True
		End If
	End Sub

	''' <summary>
	''' Splits the chosen exe path into strFalconDir and reloads the main data from there. For
	''' "C:\Falcon\Launcher.exe", LastIndexOf gives 9, and Mid(s, 1, 9) gives "C:\Falcon" without
	''' the trailing backslash. With no backslash, i is -1 and Mid throws, so the Catch uses
	''' ProgramPath instead.
	''' </summary>
	Private Sub ChangeFalconLoc()
		Dim i As Integer

		fclsMain.strFalconLoc = txtFalconLoc.Text

		If File.Exists(txtFalconLoc.Text) = True Then
			fclsMain.blnFalconFound = True

			i = fclsMain.strFalconLoc.LastIndexOf("\")

			Try

				fclsMain.strFalconDir = Mid(fclsMain.strFalconLoc, 1, i)

			Catch
				fclsMain.strFalconDir = fclsMain.ProgramPath
			End Try

			txtFalconLoc.Text = fclsMain.strFalconDir

			fclsMain.strLastCallsignFile = fclsMain.strFalconDir + "\config\" + fclsMain.strUserName

			' FalconVer runs before SetBuild, so the build label shows the version parts for the
			' new location.
			fclsMain.FalconVer()
			SetBuild()
		Else
			' If the file is missing, strFalconDir keeps its old value, so the reload below uses
			' the previous directory.
			fclsMain.blnFalconFound = False
			txtFalconLoc.Text = ""
		End If

		' Tables and the data card are cleared in both branches before the theater definition is
		' reread and the theater is set.
		fclsMain.ClearTables()
		fclsMain.cntDataCard.ClearDatacard()

		Dim strTdfLoc As String

		strTdfLoc = fclsMain.strFalconDir + "\Data\Terrdata\theaterdefinition\theater.lst"

		fclsMain.ReadTdf(strTdfLoc)
		lblTdfLoc.Text = fclsMain.strTdfLoc
		fclsMain.SetTheater()

		lblDatabaseLocVal.Text = fclsMain.objectdir

		' The campaign file is fetched last, after the theater and object directory have been
		' refreshed.
		fclsMain.cntDTC.GetCampFile()

	End Sub

	''' <summary>
	''' Joins the three version parts with dots, for example 4, 33 and 5 give "4.33.5".
	''' </summary>
	Private Sub SetBuild()
		lblBuildValue.Text = fclsMain.MajorPart & "." & fclsMain.MinorPart & "." & fclsMain.Build
	End Sub

#End Region

End Class
