''' <summary>
''' Dialog for editing a mission name and package number: the caller sets MissionName and Package
''' before showing it, and reads them back after OK. The backing fields change only when both text
''' boxes are non-empty, so closing any other way leaves the caller's values unchanged.
''' </summary>
Public Class fclsPackageNr

#Region "Properties"
    Private m_MissionName As String
    Public Property MissionName() As String
        Get
            Return m_MissionName
        End Get
        Set(ByVal value As String)
            m_MissionName = value
        End Set
    End Property

    Private m_Package As String
    Public Property Package() As String
        Get
            Return m_Package
        End Get
        Set(ByVal value As String)
            m_Package = value
        End Set
    End Property
#End Region


    Private Sub fclsPackageNr_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set current values in form
        txtMissionName.Text = m_MissionName
        txtPackageNr.Text = m_Package
        ' Focus starts on OK, so the prefilled values can be accepted straight away.
        btnOK.Select()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        'Do some checks and then close me
        If txtMissionName.Text = "" Then
            MessageBox.Show("You have to enter a Mission Name", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtMissionName.Select()
        ElseIf txtPackageNr.Text = "" Then
            MessageBox.Show("You have to enter a Package Number", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtPackageNr.Select()
        Else
            'Save result
            m_MissionName = txtMissionName.Text
            m_Package = txtPackageNr.Text

            Call CloseMe()
        End If


    End Sub


    Private Sub CloseMe()

        ' A result of OK tells the caller that the properties now hold the edited values.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub


End Class
