''' <summary>
''' Dialog that reads name entries from Names.ini in the program folder into four combo boxes, one
''' per flight position, and restores each box's earlier selection from index fields on fclsMain. On
''' OK it copies the chosen texts into fclsMain.cntDataCard.strNames and stores the selected indices
''' back on fclsMain, so the next time the dialog opens it shows the same picks.
''' </summary>
Public Class fclsNames

    ''' <summary>
    ''' The path is built when the form instance is created, so fclsMain.ProgramPath must already be
    ''' set by then.
    ''' </summary>
    Dim fName As String = fclsMain.ProgramPath & "\Names.ini"

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
    End Sub

    Private Sub fclsNames_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strList As String
        Dim strTemp As String

        cboLead.Items.Clear()
        cboWing1.Items.Clear()
        cboElement.Items.Clear()
        cboWing4.Items.Clear()

        ' Index 0 in every box is a blank entry meaning no name; the fallback in the Catch below
        ' selects it.
        cboLead.Items.Add("")
        cboWing1.Items.Add("")
        cboElement.Items.Add("")
        cboWing4.Items.Add("")

        If (System.IO.File.Exists(fName)) Then
            Dim fs As New System.IO.FileStream(fName, IO.FileMode.Open, IO.FileAccess.Read)
            Dim sr As New IO.StreamReader(fs)
            Try
                Do Until sr.EndOfStream
                    strList = sr.ReadLine()
                    ' Lines starting with "/" are treated as comments and empty lines are skipped;
                    ' every other line becomes one name.
                    strTemp = Mid(strList, 1, 1)
                    If (strTemp = "/") Then
                    ElseIf (strTemp = "") Then
                    Else
                        ' Each name goes into all four boxes in the same order, so a given index
                        ' means the same name in every box.
                        cboLead.Items.Add(strList)
                        cboWing1.Items.Add(strList)
                        cboElement.Items.Add(strList)
                        cboWing4.Items.Add(strList)
                    End If
                Loop
                fs.Close()
            Catch ex As Exception
                MessageBox.Show("An error has occurred with reading the file! (Main) Error: " & ex.Message, "Open", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            ' This close also runs when the read failed, so the file stream is closed on both
            ' paths.
            fs.Close()
        Else
            MsgBox("File does not exists! (Names)", MsgBoxStyle.Critical)
        End If
        Try
            ' If a stored index no longer fits the list, for example index 7 after Names.ini
            ' shrank to 5 names, the assignment throws and all four boxes are reset to the blank
            ' entry, even ones already set.
            cboLead.SelectedIndex = fclsMain.intLead
            cboWing1.SelectedIndex = fclsMain.intWing1
            cboElement.SelectedIndex = fclsMain.intElement
            cboWing4.SelectedIndex = fclsMain.intWing4
        Catch
            cboLead.SelectedIndex = 0
            cboWing1.SelectedIndex = 0
            cboElement.SelectedIndex = 0
            cboWing4.SelectedIndex = 0
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'Saving the names in the DataCard.vb
        fclsMain.cntDataCard.strNames(1) = cboLead.Text
        fclsMain.cntDataCard.strNames(2) = cboWing1.Text
        fclsMain.cntDataCard.strNames(3) = cboElement.Text
        fclsMain.cntDataCard.strNames(4) = cboWing4.Text

        ' The saved indices only match the right names while Names.ini keeps the same entries in
        ' the same order.
        fclsMain.intLead = cboLead.SelectedIndex
        fclsMain.intWing1 = cboWing1.SelectedIndex
        fclsMain.intElement = cboElement.SelectedIndex
        fclsMain.intWing4 = cboWing4.SelectedIndex

        Me.DialogResult = DialogResult.OK
    End Sub


    Private Sub cboLead_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLead.SelectedIndexChanged

    End Sub
End Class
