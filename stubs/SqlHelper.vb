' STAND-IN for Microsoft.ApplicationBlocks.Data.SqlHelper with SQL Server behind it, which
' cannot be had here. It hands the project's T-SQL on to a local SQLite file through
' Mono.Data.Sqlite, rewriting only the T-SQL forms this project uses that SQLite lacks.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Microsoft.ApplicationBlocks.Data

    Public NotInheritable Class SqlHelper

        Private Sub New()
        End Sub

        ''' <summary>
        ''' commandType is never read: the text always runs as SQL, whereas SqlHelper runs it as a
        ''' stored procedure when given CommandType.StoredProcedure; the same holds for the other
        ''' two Execute methods.
        ''' </summary>
        Public Shared Function ExecuteDataset(ByVal connectionString As String, ByVal commandType As CommandType, ByVal commandText As String, ByVal ParamArray commandParameters As SqlParameter()) As DataSet
            Using pConnection As SqliteConnection = OpenConnection(connectionString)
                Using pCommand As SqliteCommand = CreateCommand(pConnection, commandText, commandParameters, Nothing)
                    Dim ds As New DataSet
                    Using pAdapter As New SqliteDataAdapter(pCommand)
                        pAdapter.Fill(ds)
                    End Using
                    Dim pResult As New DataSet
                    For Each pTable As DataTable In ds.Tables
                        pResult.Tables.Add(AsSqlClientTypes(pTable))
                    Next
                    Return pResult
                End Using
            End Using
        End Function

        Public Shared Function ExecuteNonQuery(ByVal connectionString As String, ByVal commandType As CommandType, ByVal commandText As String, ByVal ParamArray commandParameters As SqlParameter()) As Integer
            Using pConnection As SqliteConnection = OpenConnection(connectionString)
                Using pCommand As SqliteCommand = CreateCommand(pConnection, commandText, commandParameters, Nothing)
                    Return pCommand.ExecuteNonQuery()
                End Using
            End Using
        End Function

        Public Shared Function ExecuteScalar(ByVal connectionString As String, ByVal commandType As CommandType, ByVal commandText As String, ByVal ParamArray commandParameters As SqlParameter()) As Object
            Using pConnection As SqliteConnection = OpenConnection(connectionString)
                Dim bIdentity As Boolean
                Using pCommand As SqliteCommand = CreateCommand(pConnection, commandText, commandParameters, bIdentity)
                    If Not bIdentity Then Return pCommand.ExecuteScalar()
                    ' "INSERT ... SELECT @@Identity": the insert, then the id it made.
                    pCommand.ExecuteNonQuery()
                End Using
                ' last_insert_rowid gives an Int64, whereas SQL Server's @@Identity reaches
                ' SqlClient as a Decimal.
                Using pCommand As New SqliteCommand("SELECT last_insert_rowid()", pConnection)
                    Return pCommand.ExecuteScalar()
                End Using
            End Using
        End Function

        ' SQLite hands back its integers (keys, counts, sums) as Int64; SqlClient gives this
        ' project's INT columns as Int32.
        Private Shared Function AsSqlClientTypes(ByVal pTable As DataTable) As DataTable
            Dim pResult As DataTable = pTable.Clone()
            For Each pColumn As DataColumn In pResult.Columns
                ' Every Int64 column becomes Int32 here, including one that SqlClient would give
                ' as Int64 for a BIGINT column.
                If pColumn.DataType Is GetType(Long) Then pColumn.DataType = GetType(Integer)
            Next
            For Each pRow As DataRow In pTable.Rows
                pResult.Rows.Add(pRow.ItemArray)
            Next
            pResult.AcceptChanges()
            Return pResult
        End Function

        ' Reads the connection string as SqlClient does. AttachDbFilename names the database file
        ' (|DataDirectory| is the program's folder); else Initial Catalog gives <name>.db there.
        ' A new file is built from the *.sql schema scripts found in the program's folder.
        Private Shared Function OpenConnection(ByVal connectionString As String) As SqliteConnection
            Dim pBuilder As New SqlConnectionStringBuilder(connectionString)
            Dim sBase As String = AppDomain.CurrentDomain.BaseDirectory
            Dim sFile As String = pBuilder.AttachDBFilename
            If String.IsNullOrEmpty(sFile) Then sFile = pBuilder.InitialCatalog & ".db"
            sFile = Path.Combine(sBase, sFile.Replace("|DataDirectory|", sBase))
            Dim bNew As Boolean = Not File.Exists(sFile)
            Dim pConnection As New SqliteConnection("Data Source=" & sFile & ";Version=3")
            pConnection.Open()
            If bNew Then
                For Each sScript As String In Directory.GetFiles(sBase, "*.sql").OrderBy(Function(s) s)
                    Using pCommand As New SqliteCommand(Rewrite(File.ReadAllText(sScript)), pConnection)
                        pCommand.ExecuteNonQuery()
                    End Using
                Next
            End If
            Return pConnection
        End Function

        ' The command for the T-SQL, rewritten for SQLite, with its parameters bound. A trailing
        ' "SELECT @@Identity" is left out of it; bIdentity tells the caller it was there.
        Private Shared Function CreateCommand(ByVal pConnection As SqliteConnection, ByVal sOriginal As String, ByVal pParameters As SqlParameter(), ByRef bIdentity As Boolean) As SqliteCommand
            Dim sSQL As String = sOriginal
            Dim pIdentity As Match = Regex.Match(sSQL, "\bSELECT\s+@@Identity\s*;?\s*$", RegexOptions.IgnoreCase)
            bIdentity = pIdentity.Success
            If bIdentity Then sSQL = sSQL.Substring(0, pIdentity.Index)
            sSQL = Rewrite(sSQL)
            Dim pCommand As New SqliteCommand(sSQL, pConnection)
            Dim pNames As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            For Each pMatch As Match In Regex.Matches(OutsideLiterals(sSQL), "(?<![@\w])@\w+")
                pNames.Add(pMatch.Value)
            Next
            For Each sName As String In pNames
                Dim pParameter As SqlParameter = FindParameter(pParameters, sName)
                If pParameter Is Nothing Then
                    ' An undeclared or unsupplied parameter raises InvalidOperationException here,
                    ' though SqlClient would raise SqlException with this message.
                    Throw New InvalidOperationException(String.Format("Must declare the scalar variable ""{0}"".", sName))
                End If
                If pParameter.Value Is Nothing Then
                    Throw New InvalidOperationException(String.Format("The parameterized query '{0}' expects the parameter '{1}', which was not supplied.", sOriginal, sName))
                End If
                pCommand.Parameters.Add(New SqliteParameter(sName, pParameter.Value))
            Next
            Return pCommand
        End Function

        ' SqlClient adds a missing "@" and matches names without regard to case.
        Private Shared Function FindParameter(ByVal pParameters As SqlParameter(), ByVal sName As String) As SqlParameter
            If pParameters Is Nothing Then Return Nothing
            For Each pParameter As SqlParameter In pParameters
                Dim sGiven As String = pParameter.ParameterName
                If Not sGiven.StartsWith("@") Then sGiven = "@" & sGiven
                If String.Equals(sGiven, sName, StringComparison.OrdinalIgnoreCase) Then Return pParameter
            Next
            Return Nothing
        End Function

        ' The T-SQL forms SQLite lacks, rewritten outside string literals only.
        Private Shared Function Rewrite(ByVal sSQL As String) As String
            Dim pParts As List(Of String) = SplitLiterals(sSQL)
            Dim sLimit As String = Nothing
            For i As Integer = 0 To pParts.Count - 1 Step 2
                Dim s As String = pParts(i)
                s = Regex.Replace(s, "\bINT\s+IDENTITY\s*\(\s*1\s*,\s*1\s*\)\s+PRIMARY\s+KEY", "INTEGER PRIMARY KEY AUTOINCREMENT", RegexOptions.IgnoreCase)
                s = Regex.Replace(s, "\bDELETE\s+(?!FROM\b)(\w+)", "DELETE FROM $1", RegexOptions.IgnoreCase)
                ' Unlike SQL Server, where TOP n limits only the SELECT it belongs to, here the
                ' count is moved to one LIMIT after the whole text, and only one such count is
                ' kept.
                Dim pTop As Match = Regex.Match(s, "\bSELECT\s+TOP\s+(\d+)\s", RegexOptions.IgnoreCase)
                If pTop.Success Then
                    sLimit = pTop.Groups(1).Value
                    s = s.Remove(pTop.Index, pTop.Length).Insert(pTop.Index, "SELECT ")
                End If
                If i + 1 < pParts.Count Then
                    ' N'...' literals and "+" joined to a literal.
                    s = Regex.Replace(s, "(?<!\w)N$", "")
                    s = Regex.Replace(s, "\+(\s*)$", "||$1")
                End If
                If i > 0 Then s = Regex.Replace(s, "^(\s*)\+", "$1||")
                pParts(i) = s
            Next
            Dim sResult As String = String.Concat(pParts)
            If sLimit IsNot Nothing Then sResult = sResult.TrimEnd().TrimEnd(";"c) & " LIMIT " & sLimit
            Return sResult
        End Function

        ' Even items are SQL, odd items are the '...' literals between them.
        Private Shared Function SplitLiterals(ByVal sSQL As String) As List(Of String)
            Dim pParts As New List(Of String)
            Dim pCurrent As New StringBuilder
            Dim bInLiteral As Boolean = False
            Dim i As Integer = 0
            While i < sSQL.Length
                Dim c As Char = sSQL(i)
                If c = "'"c AndAlso bInLiteral AndAlso i + 1 < sSQL.Length AndAlso sSQL(i + 1) = "'"c Then
                    pCurrent.Append("''")
                    i += 2
                    Continue While
                End If
                If c = "'"c Then
                    If bInLiteral Then pCurrent.Append(c)
                    pParts.Add(pCurrent.ToString())
                    pCurrent.Clear()
                    If Not bInLiteral Then pCurrent.Append(c)
                    bInLiteral = Not bInLiteral
                Else
                    pCurrent.Append(c)
                End If
                i += 1
            End While
            pParts.Add(pCurrent.ToString())
            Return pParts
        End Function

        Private Shared Function OutsideLiterals(ByVal sSQL As String) As String
            Dim pParts As List(Of String) = SplitLiterals(sSQL)
            Dim pBuilder As New StringBuilder
            For i As Integer = 0 To pParts.Count - 1 Step 2
                pBuilder.Append(pParts(i)).Append(" ")
            Next
            Return pBuilder.ToString()
        End Function

    End Class

End Namespace
