Imports Galralix.Data
Imports Galralix.BLL

Public Class DlgLogin
    Private m_pDataAccess As SqlDataAccess
    ''' <summary>
    ''' Built on first use from GlobalData's connection string and kept for every later login
    ''' attempt in this dialog.
    ''' </summary>
    Private ReadOnly Property DataAccess() As SqlDataAccess
        Get
            If IsNothing(m_pDataAccess) Then m_pDataAccess = New SqlDataAccess(GlobalData.ConnectionString)
            Return m_pDataAccess
        End Get
    End Property

    ''' <summary>
    ''' The id of the user accepted by the last login; MdiMain reads it after the dialog closes.
    ''' </summary>
    Private m_nUserId As Integer
    Public ReadOnly Property UserId() As Integer
        Get
            Return m_nUserId
        End Get
    End Property

    Private Sub DlgLogin_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        txtUserName.Select()
    End Sub

    Private Sub btnLogin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLogin.Click
        ' Only the user name is trimmed and checked for blank; the password reaches Authenticate
        ' exactly as typed, even when empty.
        If txtUserName.Text.Trim = "" Then
            MessageBox.Show("กรุณากรอกชื่อผู้ใช้", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtUserName.Select()
            Return
        End If
        Dim pUser As User = DataAccess.Authenticate(txtUserName.Text.Trim, txtPassWord.Text)
        ' Nothing means the pair was refused: the dialog stays open with the password cleared for
        ' another try, and UserId keeps its earlier value.
        If IsNothing(pUser) Then
            MessageBox.Show("ชื่อผู้ใช้หรือรหัสผ่านไม่ถูกต้อง", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtPassWord.Text = ""
            txtPassWord.Select()
            Return
        End If
        ' UserId is stored before DialogResult, because setting DialogResult closes the modal
        ' dialog, and the value must be in place once ShowDialog returns.
        m_nUserId = pUser.UserId
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
