' A dialog for finding students by code in a checkable list and closing with OK once the user
' submits. Every query goes through one SqlDataAccess, created on first use from
' GlobalData.ConnectionString. A search runs from the button or the Enter key: the search text
' becomes a filter clause, and SearchStudentCode returns rows that replace the list with one
' checked item each. SelectedStudent fills the list from GetStudentDs instead. StudentCode is
' backed by a shared field, so its value is common to every instance of this dialog.
Imports Galralix.Data
Public Class DlgShowStudent
#Region "Member Attributes"
    ''' <summary>
    ''' Stays Nothing until the DataAccess property first runs, then is reused by every later query
    ''' of this instance.
    ''' </summary>
    Private m_pDataAccess As SqlDataAccess
#End Region
#Region "Properties"
   
    Private ReadOnly Property DataAccess() As SqlDataAccess
        Get
            ' The connection object is created on the first read only, so no database work happens
            ' merely by constructing the dialog.
            If IsNothing(m_pDataAccess) Then
                m_pDataAccess = New SqlDataAccess(GlobalData.ConnectionString)
            End If
            Return m_pDataAccess
        End Get
    End Property

    ''' <summary>
    ''' Public as well as wrapped by the property, so ClearData and outside code write it directly.
    ''' </summary>
    Public m_nStudentId As Integer
    Public Property StudentId() As Integer
        Get
            If IsNothing(m_nStudentId) Then
                Return 0
            End If
            Return m_nStudentId
        End Get
        Set(ByVal value As Integer)
            If Not IsNothing(m_nStudentId) Then
                m_nStudentId = value

            End If
        End Set
    End Property


    ''' <summary>
    ''' Shared, so setting StudentCode on one dialog changes what every other instance returns.
    ''' </summary>
    Public Shared sStudentCode As String
    Public Property StudentCode() As String
        Get
            If IsNothing(sStudentCode) Then
                Return ""
            End If
            Return DlgShowStudent.sStudentCode
        End Get

        Set(ByVal value As String)
            ' A Nothing assignment is ignored and the previous code kept, while the getter turns a
            ' never-set code into "".
            If Not IsNothing(value) Then
                DlgShowStudent.sStudentCode = value
            End If

        End Set
    End Property


    Private sFirstName As String
    Public Property FirstName() As String
        Get
            If IsNothing(sFirstName) Then
                Return ""
            End If
            Return sFirstName
        End Get
        Set(ByVal value As String)
            ' Same pattern as StudentCode: Nothing is ignored on set and read back as "".
            If Not IsNothing(value) Then
                sFirstName = value
            End If
        End Set
    End Property

    Private sLastName As String
    Public Property LastName() As String
        Get
            If IsNothing(sLastName) Then
                Return ""
            End If
            Return sLastName
        End Get
        Set(ByVal value As String)
            If Not IsNothing(value) Then
                sLastName = value
            End If
        End Set
    End Property
#End Region
#Region "EventHandlers"
    Private Sub DlgShowStudent_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load


        ' Puts the caret in the search box so typing can start at once.
        txtSearch.Select()

    End Sub

    Private Sub btnSubmit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSubmit.Click
        ' Setting DialogResult closes a dialog shown with ShowDialog and returns OK to its caller.
        DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSearch.Click
        SearchStudentCode()
    End Sub

    ''' <summary>
    ''' Resets only the id and the search box, and leaves the listed rows and the name and code
    ''' properties as they were.
    ''' </summary>
    Public Sub ClearData()
        m_nStudentId = 0
        txtSearch.Text = ""
        txtSearch.Select()
    End Sub


    Public Sub SelectedStudent()
        Dim dsStudent As DataSet = DataAccess.GetStudentDs
        LstItem.Items.Clear()
        Dim newLstItem As ListViewItem
        Dim drStudent As DataRow
        For Each drStudent In dsStudent.Tables(0).Rows
            ' Rows added here carry only code and name, under their headers after the blank
            ' checkbox column, are not checked, and leave the remaining columns empty.
            newLstItem = New ListViewItem("")
            newLstItem.SubItems.Add(drStudent("StudentCode").ToString())
            newLstItem.SubItems.Add(String.Format("{0}  {1}", drStudent("FirstName").ToString(), drStudent("LastName").ToString()))
            newLstItem.Tag = drStudent("StudentId")

            LstItem.Items.Add(newLstItem)
        Next
    End Sub

    Private Sub SearchStudentCode()
        Dim sSearch As String = ""
        Dim dsStudent As DataSet

        If txtSearch.Text.Trim <> "" Then
            ' For input " 60'1 " the clause is " WHERE StudentCode LIKE '%60''1%'  ORDER BY
            ' StudentCode DESC". Blank input passes "", so no filter is added.
            sSearch = String.Format(" WHERE StudentCode LIKE '%{0}%'  ORDER BY StudentCode DESC", txtSearch.Text.Trim.Replace("'", "''"))
        End If

        dsStudent = DataAccess.SearchStudentCode(sSearch)

        ' Cleared before filling, so each search replaces the earlier results rather than
        ' appending to them.
        LstItem.Items.Clear()
        For i = 0 To dsStudent.Tables(0).Rows.Count - 1
            AddDataToListView(dsStudent.Tables(0).Rows(i))
        Next

    End Sub

    Private Sub AddDataToListView(ByVal dr As DataRow)
        ' The blank first column matches the one SelectedStudent adds, and rows from a search
        ' start checked.
        Dim newLstItem As ListViewItem = New ListViewItem("")
        newLstItem.Checked = True
        newLstItem.SubItems.Add(Convert.ToString(dr("StudentCode")))
        newLstItem.SubItems.Add(String.Format("{0}  {1}", dr("FirstName").ToString(), dr("LastName").ToString()))
        newLstItem.SubItems.Add(Convert.ToString(dr("Year").ToString()))
        newLstItem.SubItems.Add(Convert.ToString(dr("ClassName").ToString()))
        newLstItem.SubItems.Add(Convert.ToString(dr("Term").ToString()))
        ' The first label is the default, and only a Grade of 2 switches to the second.
        Dim sGradeNonThai As String = "ม.ต้น"
        If (dr("Grade").ToString = 2) Then
            sGradeNonThai = "ม.ปลาย"
        End If
        newLstItem.SubItems.Add(sGradeNonThai)
        ' ClassId, TeacherId and the raw Grade follow the display columns, in that order.
        newLstItem.SubItems.Add(Convert.ToString(dr("ClassId").ToString()))
        newLstItem.SubItems.Add(Convert.ToString(dr("TeacherId").ToString()))
        newLstItem.SubItems.Add(Convert.ToString(dr("Grade").ToString()))
        ' The Tag holds StudentId so a chosen row can be mapped back to its record.
        newLstItem.Tag = dr("StudentId")
        LstItem.Items.Add(newLstItem)
    End Sub

    Private Sub txtSearch_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtSearch.KeyUp
        ' Enter runs the same search as the Search button, and other keys do nothing.
        If e.KeyCode = Keys.Enter Then
            SearchStudentCode()
        End If
    End Sub
#End Region
End Class
