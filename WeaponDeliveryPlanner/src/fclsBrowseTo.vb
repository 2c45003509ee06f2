''' <summary>
''' A dialog that lets the user confirm or replace a file path. The caller sets fileName and Info
''' before showing it. Load copies them into the text box and label and records the file's
''' extension. Browse opens a file picker limited to that extension, and OK copies the text box back
''' into fileName for the caller to read.
''' </summary>
Public Class fclsBrowseTo
    Private m_fileName As String ' filename returned
    Private m_Info As String
    'Info [in] : Label string
    Private Ext As String

    'Property for file name
    Property fileName() As String
        Get
            Return m_fileName
        End Get
        Set(ByVal value As String)
            m_fileName = value
        End Set
    End Property

    'Property for Info
    Property Info() As String
        Get
            Return m_Info
        End Get
        Set(ByVal value As String)
            m_Info = value
        End Set
    End Property

    Private Sub fclsBrowseTo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The extension is captured once here, so later browsing keeps filtering on the starting
        ' file's extension.
        Ext = System.IO.Path.GetExtension(m_fileName)
        txtfName.Text = m_fileName
        lblInfo.Text = m_Info
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Call SelectFile()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Only OK writes the text box back; otherwise fileName keeps the value the caller set.
        m_fileName = txtfName.Text
    End Sub

    'Function to bring up the Open dialog and select file
    Private Sub SelectFile()
        Dim result As System.Windows.Forms.DialogResult = Me.DialogResult
        Dim openFD As New System.Windows.Forms.OpenFileDialog()

        openFD.FileName = m_fileName
        ' The extension serves as both label and pattern, e.g. ".xml" gives ".xml|*.xml".
        openFD.Filter = Ext & "|*" & Ext

        result = openFD.ShowDialog()
        If result = System.Windows.Forms.DialogResult.OK Then
            txtfName.Text = openFD.FileName
        End If
        openFD.Dispose()
    End Sub


End Class
