Imports Galralix.Data
Public Class DlgShowBad
    Private m_pDataAccess As SqlDataAccess
    Private ReadOnly Property DataAccess() As SqlDataAccess
        Get
            If IsNothing(m_pDataAccess) Then m_pDataAccess = New SqlDataAccess(GlobalData.ConnectionString)
            Return m_pDataAccess
        End Get
    End Property

    ''' <summary>
    ''' Lists every category unticked: sub-item 1 the name, sub-item 2 the points, Tag the id.
    ''' </summary>
    Private Sub DlgShowBad_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The list is emptied before filling, so it shows exactly the rows of the first table
        ' GetMisconductCategoryDs returns.
        lstBadName.Items.Clear()
        For Each dr As DataRow In DataAccess.GetMisconductCategoryDs.Tables(0).Rows
            Dim newLstItem As New ListViewItem("")
            newLstItem.SubItems.Add(dr("MisconductCategoryName").ToString())
            newLstItem.SubItems.Add(dr("MisconductCategoryPoint").ToString())
            ' Tag holds the id as the DataRow gives it, boxed and unconverted, so whoever reads it
            ' must cast it.
            newLstItem.Tag = dr("MisconductCategoryId")
            lstBadName.Items.Add(newLstItem)
        Next
    End Sub

    Private Sub btnSubmit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSubmit.Click
        ' Submitting only closes with OK; the dialog copies nothing out, so the opener must read
        ' the ticked items of lstBadName itself.
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
