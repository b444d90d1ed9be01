Imports System.IO

''' <summary>
''' Points GlobalData.ConnectionString at a new database file, built from the schema script on
''' first use, for each test class instance.
''' </summary>
Public MustInherit Class TestDatabase
    Implements IDisposable

    Protected ReadOnly DatabaseFile As String = Path.Combine(Path.GetTempPath(), "galralix-test-" & Guid.NewGuid().ToString("N") & ".db")
    Protected ReadOnly DataAccess As SqlDataAccess

    Protected Sub New()
        GlobalData.ConnectionString = "Data Source=(local);AttachDbFilename=" & DatabaseFile & ";Integrated Security=True"
        DataAccess = New SqlDataAccess(GlobalData.ConnectionString)
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        If File.Exists(DatabaseFile) Then File.Delete(DatabaseFile)
    End Sub

End Class
