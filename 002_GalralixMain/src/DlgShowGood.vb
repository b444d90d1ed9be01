Imports Galralix.Data
Public Class DlgShowGood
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
    Private Sub DlgShowGood_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Emptied first so the list holds just the rows of the first table from
        ' GetGoodBehavedCategoryDs.
        lstGoodName.Items.Clear()
        For Each dr As DataRow In DataAccess.GetGoodBehavedCategoryDs.Tables(0).Rows
            Dim newLstItem As New ListViewItem("")
            newLstItem.SubItems.Add(dr("GoodBehavedCategoryName").ToString())
            newLstItem.SubItems.Add(dr("GoodBehavedCategoryPoint").ToString())
            ' The id is kept in Tag as the DataRow gives it, still boxed, so whoever reads it must
            ' convert it.
            newLstItem.Tag = dr("GoodBehavedCategoryId")
            lstGoodName.Items.Add(newLstItem)
        Next
    End Sub

    Private Sub btnSubmit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSubmit.Click
        ' OK closes the dialog and nothing else; the opener reads the ticked rows of lstGoodName
        ' on its own.
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
