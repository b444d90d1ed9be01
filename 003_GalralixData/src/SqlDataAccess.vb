Imports System.Data.SqlClient

Imports Galralix.BLL

Imports Microsoft.ApplicationBlocks.Data


''' <summary>
''' Runs the program's SQL Server reads and writes for its tables. Each method builds a SQL text
''' command, passes it with the stored connection string to the Application Blocks SqlHelper, and
''' returns a DataSet, an affected-row count, a new identity, a Boolean or an object built from the
''' first result row. The constructor fixes the connection string, which is the only state, so
''' methods can be called in any order. Each call runs on its own connection, and no transaction
''' spans calls. Single-object lookups give Nothing when no row matches, and filter-taking methods
''' splice caller-supplied SQL text onto a fixed SELECT.
''' </summary>
Public Class SqlDataAccess

    ''' <summary>
    ''' Connection string handed to SqlHelper on every call. Only the constructor writes it and
    ''' nothing changes it afterwards, so every query of one instance goes to the same database.
    ''' </summary>
    Private m_sConnectionString As String

    ''' <summary>
    ''' Read-only accessor that all query methods use instead of the field. It exposes the string
    ''' but offers no way to replace it, so the instance stays bound to one database.
    ''' </summary>
    Public ReadOnly Property ConnectionString() As String
        Get
            Return m_sConnectionString
        End Get
    End Property

    ''' <summary>
    ''' Stores the string as given without opening a connection or checking its format. An unusable
    ''' string is first noticed when a method passes it to SqlHelper and the connection attempt
    ''' throws.
    ''' </summary>
    Public Sub New(ByVal sConnectionString As String)
        m_sConnectionString = sConnectionString
    End Sub


    ' Prefix
    Public Function AddPrefix(ByVal pObj As Prefix) As Integer
        ' Inserts a prefix and returns its new PrefixId. The string below joins the INSERT and
        ' SELECT @@Identity into one batch on one connection, so @@Identity reads the identity
        ' value produced by this insert in this session.
        Dim sSQL As String
        ' ExecuteScalar returns the first column of the first row of the first result set. The
        ' INSERT yields no result set, so that value is the one produced by the trailing SELECT.
        sSQL = "INSERT INTO Prefix (PrefixName, OnlyStudent) VALUES (@PrefixName, @OnlyStudent) " & _
               "SELECT @@Identity"

        ' @@Identity arrives as a numeric value boxed as a Decimal, which CInt turns into an
        ' Integer. If the insert fails, for example on a constraint, SqlClient throws and nothing
        ' is returned.
        Return CInt(SqlHelper.ExecuteScalar(ConnectionString, CommandType.Text, sSQL, _
                                            New SqlParameter("@PrefixName", pObj.PrefixName), _
                                            New SqlParameter("@OnlyStudent", pObj.OnlyStudent)))
    End Function

    ''' <summary>
    ''' Overwrites PrefixName and OnlyStudent of the row with pObj.PrefixId and returns
    ''' ExecuteNonQuery's affected-row count. A result of 0 tells the caller that no row had that id
    ''' and nothing was changed.
    ''' </summary>
    Public Function UpdatePrefix(ByVal pObj As Prefix) As Integer
        Dim sSQL As String
        sSQL = "UPDATE Prefix SET " & _
               "[PrefixName] = @PrefixName, " & _
               " [OnlyStudent] = @OnlyStudent WHERE PrefixId = @PrefixId "

        ' SqlClient binds these parameters to the placeholders by name, so the order in which they
        ' are listed here does not need to follow their order in the SQL text.
        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, sSQL, _
                                         New SqlParameter("@PrefixId", pObj.PrefixId), _
                                         New SqlParameter("@PrefixName", pObj.PrefixName), _
                                         New SqlParameter("@OnlyStudent", pObj.OnlyStudent))
    End Function

    ''' <summary>
    ''' Deletes by PrefixId and returns the number of rows removed, 0 for an unknown id. Rows
    ''' elsewhere that carry this PrefixId are not touched by this statement; any constraint defined
    ''' on them in the database decides whether SQL Server accepts the delete.
    ''' </summary>
    Public Function DeletePrefixByPrefixId(ByVal nPrefixId As Integer) As Integer
        Dim sSQL As String
        sSQL = "DELETE Prefix " & _
               "WHERE PrefixId = @PrefixId"

        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, sSQL, _
                                         New SqlParameter("@PrefixId", nPrefixId))
    End Function

    ''' <summary>
    ''' Returns all Prefix rows ordered by PrefixId in the first table of a new DataSet. With no
    ''' rows the table still exists but is empty, so callers get an empty table rather than Nothing.
    ''' </summary>
    Public Function GetPrefixDs() As DataSet
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM Prefix " & _
               "ORDER BY PrefixId"

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    ''' <summary>
    ''' Keeps rows whose OnlyStudent equals 1. Rows holding 0 or NULL fail the test, because
    ''' comparing NULL with 1 is never true in SQL.
    ''' </summary>
    Public Function GetPrefixOnlyStudentDs() As DataSet
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM Prefix " & _
               "WHERE OnlyStudent = 1 " & _
               "ORDER BY PrefixId"

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    ''' <summary>
    ''' Returns one Prefix built from the first result row, or Nothing when no row has that
    ''' PrefixId, so every caller has to test the result for Nothing before reading it.
    ''' </summary>
    Public Function GetPrefixByPrefixId(ByVal nPrefixId As Integer) As Prefix
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM Prefix " & _
               "WHERE PrefixId = @PrefixId"


        Dim ds As DataSet
        ds = SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                      New SqlParameter("@PrefixId", nPrefixId))

        ' A SELECT always leaves at least one table in the DataSet, even when it matches nothing.
        ' Tables(0) therefore exists here, and only the row count decides between building the
        ' object and returning Nothing.
        If ds.Tables(0).Rows.Count > 0 Then
            Return New Prefix(ds.Tables(0).Rows(0))
        Else
            Return Nothing
        End If
    End Function


    ''' <summary>
    ''' Reports whether any row already holds this exact name. COUNT(PrefixName) counts matching
    ''' non-null names, so any count above zero means taken. Case sensitivity follows the column's
    ''' collation, and SQL Server ignores trailing spaces when comparing with =.
    ''' </summary>
    Public Function IsExistPrefixName(ByVal sPrefixName As String) As Boolean
        Dim sSQL As String
        sSQL = "SELECT COUNT(PrefixName) FROM Prefix WHERE PrefixName=@PrefixName"

        ' If(sPrefixName, "") sends an empty string instead of Nothing. SqlClient does not send a
        ' parameter whose value is Nothing, and the statement would then fail for want of
        ' @PrefixName.
        Return DataManager.ConvertToInteger(SqlHelper.ExecuteScalar(ConnectionString, CommandType.Text, sSQL, _
                                                                    New SqlParameter("@PrefixName", If(sPrefixName, "")))) > 0
    End Function

    ''' <summary>
    ''' With an empty filter the whole table comes back ordered by PrefixName. A filter of Nothing
    ''' takes the same branch, since VB's string &lt;&gt; treats Nothing as equal to "".
    ''' </summary>
    Public Function SearchPrefixName(ByVal sFilter As String) As DataSet
        Dim sSQL As String
        sSQL = "SELECT * FROM Prefix ORDER BY PrefixName"
        If sFilter <> "" Then
            ' A non-empty filter replaces the default statement, and the default ordering is lost.
            ' Its text is appended directly after the table name with no space between, so it has
            ' to begin with a space and carry its own WHERE and ORDER BY.
            sSQL = "SELECT * FROM Prefix" & sFilter
        End If

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    ' user
    Public Function AddUser(ByVal pObj As User) As Integer
        ' Inserts a user row with prefix, names, id card, user name and password and returns the
        ' new UserId. The SQL pieces below meet without spaces, as in ')Values' and ')SELECT';
        ' T-SQL still parses these because a closing parenthesis ends the token before it.
        Dim sSQL As String
        sSQL = "INSERT INTO Users" & _
                "([PrefixId], [FirstName], [LastName], [IdCard], [UserName], [Password])" & _
                "Values (@PrefixId, @FirstName, @LastName, @IdCard, @UserName, @Password)" & _
                "SELECT @@Identity"

        ' The batch's scalar result, the new identity, goes through DataManager.ConvertToInteger
        ' here instead of the CInt used by AddPrefix.
        Return DataManager.ConvertToInteger(SqlHelper.ExecuteScalar(ConnectionString, CommandType.Text, sSQL, _
                                                                    New SqlParameter("PrefixId", pObj.PrefixId), _
                                                                    New SqlParameter("FirstName", pObj.FirstName), _
                                                                    New SqlParameter("LastName", pObj.LastName), _
                                                                    New SqlParameter("IdCard", pObj.IdCard), _
                                                                    New SqlParameter("UserName", pObj.UserName), _
                                                                    New SqlParameter("Password", pObj.Password)
                                                         ))
    End Function

    ''' <summary>
    ''' Rewrites every column of the user picked by UserId, including UserName and the password,
    ''' with whatever pObj holds. Nothing is skipped, so an empty property overwrites the stored
    ''' value. Returns the number of rows changed, 0 when the id is unknown.
    ''' </summary>
    Public Function UpdateUser(ByVal pObj As User) As Integer
        Dim sSQL As String
        sSQL = " UPDATE Users Set " & _
                    "[PrefixId]=@PrefixId," & _
                    "[FirstName]=@FirstName," & _
                    "[LastName]=@LastName," & _
                    "[IdCard]=@IdCard," & _
                    "[UserName]=@UserName," & _
                    "[PassWord]=@PassWord " & _
                "Where UserId = @UserId "

        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, sSQL, _
                                        New SqlParameter("@UserId", pObj.UserId), _
                                        New SqlParameter("@PrefixId", pObj.PrefixId), _
                                        New SqlParameter("@FirstName", pObj.FirstName), _
                                        New SqlParameter("@LastName", pObj.LastName), _
                                        New SqlParameter("@IdCard", pObj.IdCard), _
                                        New SqlParameter("@UserName", pObj.UserName), _
                                        New SqlParameter("@PassWord", pObj.Password)
                                        )
    End Function

    ''' <summary>
    ''' Deletes one user by id and returns the rows removed. The Integer is written straight into
    ''' the SQL text; its string form holds only digits and an optional minus sign.
    ''' </summary>
    Public Function DeleteByUserId(ByVal nUserId As Integer) As Integer
        Dim sSQL As String
        sSQL = "Delete From Users Where UserId = " & nUserId

        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, sSQL)
    End Function

    ''' <summary>
    ''' Returns all users ordered by FirstName. There is no second sort key, so users who share a
    ''' first name come back in no fixed order relative to each other.
    ''' </summary>
    Public Function GetUserDs() As DataSet
        Dim sSQL As String
        sSQL = "Select * FROM Users " & _
               "Order By FirstName"

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    ''' <summary>
    ''' This is an inner join, so a user whose PrefixId has no Prefix row is left out. SELECT *
    ''' returns both tables' columns, and when the DataSet is filled the second PrefixId column gets
    ''' a numeric suffix so the names stay unique.
    ''' </summary>
    Public Function GetUserWithPrefixDs() As DataSet
        Dim sSQL As String
        sSQL = "Select * " & _
               "FROM Users " & _
               "JOIN Prefix ON Prefix.PrefixId = Users.PrefixId " & _
               "Order By Users.FirstName"

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    ''' <summary>
    ''' Same shape as GetPrefixByPrefixId: returns a User built from the first row, or Nothing when
    ''' no user has the id.
    ''' </summary>
    Public Function GetUserByUserId(ByVal nUserId As Integer) As User
        Dim sSQL As String
        sSQL = "Select * From Users " & _
               "Where UserId = @UserId"

        Dim ds As DataSet
        ds = SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                     New SqlParameter("@UserId", nUserId))

        If ds.Tables(0).Rows.Count > 0 Then
            Return New User(ds.Tables(0).Rows(0))
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Looks up the row whose username and password both equal the arguments, each passed as a
    ''' parameter. The columns' collation decides whether letter case matters. Returns the first
    ''' matching row as a User, or Nothing when the pair matches no row.
    ''' </summary>
    Public Function Authenticate(ByVal sUsername As String, ByVal sPassword As String) As User
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM Users " & _
               "WHERE Username = @Username AND Password = @Password"

        Dim ds As DataSet
        ds = SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                      New SqlParameter("@Username", sUsername), _
                                      New SqlParameter("@Password", sPassword))

        ' Here the DataSet itself is tested for Nothing before it is indexed. AndAlso stops
        ' evaluation at that test, so a Nothing DataSet leads to a Nothing result instead of an
        ' exception.
        If Not IsNothing(ds) AndAlso ds.Tables(0).Rows.Count > 0 Then
            Return New User(ds.Tables(0).Rows(0))
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Returns True when any Users row already has this user name. It uses the same
    ''' COUNT-above-zero test and the same Nothing-to-empty-string substitution as
    ''' IsExistPrefixName.
    ''' </summary>
    Public Function IsExistUserName(ByVal sUserName As String) As Boolean
        Dim sSQL As String
        sSQL = "SELECT COUNT(UserName) FROM Users WHERE UserName=@UserName"

        Return DataManager.ConvertToInteger(SqlHelper.ExecuteScalar(ConnectionString, CommandType.Text, sSQL, _
                                                                    New SqlParameter("@UserName", If(sUserName, "")))) > 0
    End Function

    ''' <summary>
    ''' Returns True when any Users row already holds this IdCard. A Nothing argument is searched as
    ''' an empty string so the parameter always carries a value.
    ''' </summary>
    Public Function IsExistUserIdCard(ByVal sIdCard As String) As Boolean
        Dim sSQL As String
        sSQL = "SELECT COUNT(IdCard) FROM Users WHERE IdCard=@IdCard"

        Return DataManager.ConvertToInteger(SqlHelper.ExecuteScalar(ConnectionString, CommandType.Text, sSQL, _
                                                                    New SqlParameter("@IdCard", If(sIdCard, "")))) > 0
    End Function

    ''' <summary>
    ''' The default branch lists all users by FirstName. A non-empty filter is glued directly after
    ''' 'Users' and replaces both the statement and its ordering, so it needs a leading space and
    ''' its own WHERE or ORDER BY.
    ''' </summary>
    Public Function SearchNameDs(ByVal sFilter As String) As DataSet
        Dim sSQL As String
        sSQL = "SELECT * FROM Users ORDER BY FirstName"
        If sFilter <> "" Then
            sSQL = "SELECT * FROM Users" & sFilter
        End If

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    '--------------------------------------------School------------------------------------------
    Public Function AddSchool(ByVal pObj As School) As Integer
        ' Inserts a school with its address and ProvinceId, AmphurId and DistrictId. The new
        ' SchoolId is read back by SELECT @@Identity in the same batch and converted with CInt.
        Dim sSQL As String
        sSQL = "INSERT INTO School " & _
               "([SchoolName], [AddressSchool], [ProvinceId], [AmphurId], [DistrictId]) " & _
               " VALUES (@SchoolName, @AddressSchool, @ProvinceId, @AmphurId, @DistrictId) " & _
               "SELECT @@Identity"
        'School ชื่อโรงเรียน ต ตำบล	อ อำเภอ	จ	จังหวัด

        Return CInt(SqlHelper.ExecuteScalar(ConnectionString, CommandType.Text, sSQL, _
                                            New SqlParameter("@SchoolName", pObj.SchoolName), _
                                            New SqlParameter("@AddressSchool", pObj.AddressSchool), _
                                            New SqlParameter("@ProvinceId", pObj.ProvinceId), _
                                            New SqlParameter("@AmphurId", pObj.AmphurId), _
                                            New SqlParameter("@DistrictId", pObj.DistrictId)))
    End Function

    ''' <summary>
    ''' Overwrites all five data columns of the school matched by SchoolId, including the three
    ''' location ids. Returns the number of rows changed, 0 when the id is unknown.
    ''' </summary>
    Public Function UpdateSchool(ByVal pObj As School) As Integer
        Dim sSQL As String
        sSQL = "UPDATE School SET " & _
               "[SchoolName] = @SchoolName, " & _
               "[AddressSchool] = @AddressSchool, " & _
               " [ProvinceId] = @ProvinceId, " & _
               "[AmphurId] = @AmphurId, " & _
               "[DistrictId] = @DistrictId " & _
               "WHERE SchoolId = @SchoolId "

        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, sSQL, _
                                         New SqlParameter("@SchoolId", pObj.SchoolId), _
                                         New SqlParameter("@SchoolName", pObj.SchoolName), _
                                         New SqlParameter("@AddressSchool", pObj.AddressSchool), _
                                         New SqlParameter("@ProvinceId", pObj.ProvinceId), _
                                         New SqlParameter("@AmphurId", pObj.AmphurId), _
                                         New SqlParameter("@DistrictId", pObj.DistrictId))
    End Function

    ''' <summary>
    ''' Removes the school with this SchoolId and returns the count removed. Students that store
    ''' this SchoolId are not changed by this statement.
    ''' </summary>
    Public Function DeleteSchoolBySchoolId(ByVal nSchoolId As Integer) As Integer
        Dim sSQL As String
        sSQL = "DELETE School " & _
               "WHERE SchoolId = @SchoolId"

        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, sSQL, _
                                         New SqlParameter("@SchoolId", nSchoolId))
    End Function

    ''' <summary>
    ''' Returns all schools ordered by SchoolId, as an empty table when there are none.
    ''' </summary>
    Public Function GetSchoolDs() As DataSet
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM School " & _
               "ORDER BY SchoolId"

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    ''' <summary>
    ''' Returns a School built from the first matching row, or Nothing when no school has the id.
    ''' </summary>
    Public Function GetSchoolBySchoolId(ByVal nSchoolId As Integer) As School
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM School " & _
               "WHERE SchoolId = @SchoolId"


        Dim ds As DataSet
        ds = SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                      New SqlParameter("@SchoolId", nSchoolId))

        If ds.Tables(0).Rows.Count > 0 Then
            Return New School(ds.Tables(0).Rows(0))
        Else
            Return Nothing
        End If
    End Function


    ''' <summary>
    ''' True when any school already has this exact name. Nothing is looked up as an empty string so
    ''' the parameter always has a value.
    ''' </summary>
    Public Function IsExistSchoolName(ByVal sSchoolName As String) As Boolean
        Dim sSQL As String
        sSQL = "SELECT COUNT(SchoolName) FROM School WHERE SchoolName=@SchoolName"

        Return DataManager.ConvertToInteger(SqlHelper.ExecuteScalar(ConnectionString, CommandType.Text, sSQL, _
                                                                    New SqlParameter("@SchoolName", If(sSchoolName, "")))) > 0
    End Function

    ''' <summary>
    ''' The default returns every school by SchoolName. A non-empty filter is appended right after
    ''' 'School' and replaces the ordering, so it must begin with a space.
    ''' </summary>
    Public Function SearchSchoolName(ByVal sFilter As String) As DataSet
        Dim sSQL As String
        sSQL = "SELECT * FROM School ORDER BY SchoolName"
        If sFilter <> "" Then
            sSQL = "SELECT * FROM School" & sFilter
        End If

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function


    '--------------------------------------------Teacher------------------------------------------
    Public Function AddTeacher(ByVal pObj As Teacher) As Integer
        ' Inserts a teacher and returns the new TeacherId. The column list and the VALUES list are
        ' paired by position, while the parameter objects are paired with placeholders by name. A
        ' new column therefore needs an entry at the same spot in both lists and a parameter of
        ' the same name.
        Dim sSQL As String
        sSQL = "INSERT INTO Teacher " & _
               "([TeacherFirstName], [TeacherLastName], [TeacherAddress], [ContactNumber],  [PrefixId], [ProvinceId], [AmphurId], [DistrictId]) " & _
               " VALUES (@TeacherFirstName, @TeacherLastName, @TeacherAddress, @ContactNumber, @PrefixId, @ProvinceId,  @AmphurId, @DistrictId) " & _
               "SELECT @@Identity"

        ' pObj.FirstName, LastName and Address feed the TeacherFirstName, TeacherLastName and
        ' TeacherAddress columns; only the database names carry the Teacher prefix.
        Return CInt(SqlHelper.ExecuteScalar(ConnectionString, CommandType.Text, sSQL, _
                                            New SqlParameter("@TeacherFirstName", pObj.FirstName), _
                                            New SqlParameter("@TeacherLastName", pObj.LastName), _
                                            New SqlParameter("@TeacherAddress", pObj.Address), _
                                            New SqlParameter("@ContactNumber", pObj.ContactNumber), _
                                            New SqlParameter("@PrefixId", pObj.PrefixId), _
                                            New SqlParameter("@ProvinceId", pObj.ProvinceId), _
                                            New SqlParameter("@AmphurId", pObj.AmphurId), _
                                            New SqlParameter("@DistrictId", pObj.DistrictId)))
    End Function


    ''' <summary>
    ''' Overwrites all eight data columns of the teacher matched by TeacherId. Returns the number of
    ''' rows changed, 0 when no teacher has that id.
    ''' </summary>
    Public Function UpdateTeacher(ByVal pObj As Teacher) As Integer
        Dim sSQL As String
        sSQL = "UPDATE Teacher SET " & _
               "[TeacherFirstName] = @TeacherFirstName, " & _
               "[TeacherLastName] = @TeacherLastName, " & _
               " [TeacherAddress] = @TeacherAddress, " & _
               "[ContactNumber] = @ContactNumber, " & _
               "[PrefixId] = @PrefixId, " & _
               "[ProvinceId] = @ProvinceId, " & _
               "[AmphurId] = @AmphurId, " & _
               "[DistrictId] = @DistrictId " & _
               "WHERE TeacherId = @TeacherId "

        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, sSQL, _
                                         New SqlParameter("@TeacherId", pObj.TeacherId), _
                                         New SqlParameter("@TeacherFirstName", pObj.FirstName), _
                                         New SqlParameter("@TeacherLastName", pObj.LastName), _
                                         New SqlParameter("@TeacherAddress", pObj.Address), _
                                         New SqlParameter("@ContactNumber", pObj.ContactNumber), _
                                         New SqlParameter("@PrefixId", pObj.PrefixId), _
                                         New SqlParameter("@ProvinceId", pObj.ProvinceId), _
                                         New SqlParameter("@AmphurId", pObj.AmphurId), _
                                         New SqlParameter("@DistrictId", pObj.DistrictId))
    End Function


    ''' <summary>
    ''' Deletes the teacher with this id and returns the rows removed. Student rows that name this
    ''' TeacherId keep that value, and their inner joins to Teacher in GetStudentWithFilter and
    ''' GetStudentsReport no longer match.
    ''' </summary>
    Public Function DeleteTeacherByTeacherId(ByVal nTeacherId As Integer) As Integer
        Dim sSQL As String
        sSQL = "DELETE Teacher " & _
               "WHERE TeacherId = @TeacherId"

        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, sSQL, _
                                         New SqlParameter("@TeacherId", nTeacherId))
    End Function

    ''' <summary>
    ''' Returns all teachers with every column, ordered by first name.
    ''' </summary>
    Public Function GetTeacherDs() As DataSet
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM Teacher " & _
               "ORDER BY TeacherFirstName"

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    ''' <summary>
    ''' Returns just TeacherId and TeacherFullName, ordered by first name, so a list can show a name
    ''' while keeping an id. The name is first name, one space, last name, so parts 'A' and 'B' give
    ''' 'A B'. Under SQL Server's default NULL handling for +, a NULL in either part makes the full
    ''' name NULL.
    ''' </summary>
    Public Function GetTeacherDropdownDs() As DataSet

        Dim sSQL As String
        sSQL = "SELECT " & _
                "TeacherId, " & _
                "TeacherFirstName + ' ' + TeacherLastName As TeacherFullName " & _
                "FROM Teacher " & _
                "ORDER BY TeacherFirstName"


        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    ''' <summary>
    ''' Returns a Teacher built from the first matching row, or Nothing when the id is unknown.
    ''' </summary>
    Public Function GetTeacherByTeacherId(ByVal nTeacherId As Integer) As Teacher
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM Teacher " & _
               "WHERE TeacherId = @TeacherId"


        Dim ds As DataSet
        ds = SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                      New SqlParameter("@TeacherId", nTeacherId))

        If ds.Tables(0).Rows.Count > 0 Then
            Return New Teacher(ds.Tables(0).Rows(0))
        Else
            Return Nothing
        End If
    End Function


    Public Function IsExistTeacherName(ByVal sTeacherName As String) As Boolean
        Dim sSQL As String
        sSQL = "SELECT COUNT(TeacherName) FROM Teacher WHERE TeacherName=@TeacherName"

        Return DataManager.ConvertToInteger(SqlHelper.ExecuteScalar(ConnectionString, CommandType.Text, sSQL, _
                                                                    New SqlParameter("@TeacherName", If(sTeacherName, "")))) > 0
    End Function

    Public Function SearchTeacherName(ByVal sFilter As String) As DataSet
        Dim sSQL As String
        sSQL = "SELECT * FROM Teacher ORDER BY TeacherName"
        If sFilter <> "" Then
            sSQL = "SELECT * FROM Teacher" & sFilter
        End If

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    '--------------------------------------------Class------------------------------------------
    Public Function AddClass(ByVal pObj As ClassStudent) As Integer
        ' Inserts a class with its name and grade and returns the new ClassId, read back by the
        ' SELECT @@Identity in the same batch.
        Dim sSQL As String
        sSQL = "INSERT INTO Class " & _
               "([ClassName], [Grade]) " & _
               "VALUES (@ClassName, @Grade) " & _
               "SELECT @@Identity"

        ' CInt turns the Decimal identity into an Integer. A failed insert throws before this
        ' conversion is reached.
        Return CInt(SqlHelper.ExecuteScalar(ConnectionString, CommandType.Text, sSQL, _
                                            New SqlParameter("@ClassName", pObj.ClassName), _
                                            New SqlParameter("@Grade", pObj.Grade)))
    End Function

    ''' <summary>
    ''' Overwrites ClassName and Grade for the class matched by ClassId and returns the number of
    ''' rows changed. SearchStudentCodeForDialog matches a class's Grade against ScoreJunior.Grade,
    ''' so changing it changes which score rows that query shows for the class's students.
    ''' </summary>
    Public Function UpdateClass(ByVal pObj As ClassStudent) As Integer
        Dim sSQL As String
        sSQL = "UPDATE Class SET " & _
               "[ClassName] = @ClassName, " & _
               "[Grade] = @Grade WHERE ClassId = @ClassId "

        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, sSQL, _
                                         New SqlParameter("@ClassId", pObj.ClassId), _
                                         New SqlParameter("@ClassName", pObj.ClassName), _
                                         New SqlParameter("@Grade", pObj.Grade))
    End Function

    ''' <summary>
    ''' Deletes the class by id and returns the rows removed. Students keeping this ClassId then
    ''' drop out of every query here that inner-joins Class.
    ''' </summary>
    Public Function DeleteClassByClassId(ByVal nClassId As Integer) As Integer
        Dim sSQL As String
        sSQL = "DELETE Class " & _
               "WHERE ClassId = @ClassId"

        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, sSQL, _
                                         New SqlParameter("@ClassId", nClassId))
    End Function

    ''' <summary>
    ''' Returns all classes ordered by ClassId.
    ''' </summary>
    Public Function GetClassDs() As DataSet
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM Class " & _
               "ORDER BY ClassId"

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function


    ''' <summary>
    ''' Returns a ClassStudent from the first matching row, or Nothing when no class has the id.
    ''' </summary>
    Public Function GetClassByClassId(ByVal nClassId As Integer) As ClassStudent
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM Class " & _
               "WHERE ClassId = @ClassId"


        Dim ds As DataSet
        ds = SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                      New SqlParameter("@ClassId", nClassId))

        If ds.Tables(0).Rows.Count > 0 Then
            Return New ClassStudent(ds.Tables(0).Rows(0))
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' True when any class already has this exact name. Nothing is searched as an empty string.
    ''' </summary>
    Public Function IsExistClassName(ByVal sClassName As String) As Boolean
        Dim sSQL As String
        sSQL = "SELECT COUNT(ClassName) FROM Class WHERE ClassName=@ClassName"

        Return DataManager.ConvertToInteger(SqlHelper.ExecuteScalar(ConnectionString, CommandType.Text, sSQL, _
                                                                    New SqlParameter("@ClassName", If(sClassName, "")))) > 0
    End Function

    ''' <summary>
    ''' With no filter, returns every class by ClassName. A filter is appended straight after
    ''' 'Class' and must supply its own leading space and clauses.
    ''' </summary>
    Public Function SearchClassName(ByVal sFilter As String) As DataSet
        Dim sSQL As String
        sSQL = "SELECT * FROM Class ORDER BY ClassName"
        If sFilter <> "" Then
            sSQL = "SELECT * FROM Class" & sFilter
        End If

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    '--------------------------------------------Student------------------------------------------
    Public Function AddStudent(ByVal pObj As Student) As Integer
        ' Inserts a student and returns the new StudentId. The twenty-four bracketed columns and
        ' the twenty-four placeholders in the VALUES list are paired strictly by position, so
        ' adding or removing a field means editing both lists at the same spot. The parameter
        ' objects further down are bound by name and can be listed in any order.
        Dim sSQL As String
        sSQL = "INSERT INTO Student(" & _
                "[IdCard], " & _
                "[StudentCode]," & _
                "[PrefixId], " & _
                "[FirstName], " & _
                "[LastName], " & _
                "[Sex], " & _
                "[Birthday], " & _
                "[Address], " & _
                "[Zipcode], " & _
                "[Phone], " & _
                "[BloodGroup], " & _
                "[MedicalProblem], " & _
                "[DoilyPocketMoney], " & _
                "[LearningProblem], " & _
                "[SchoolId], " & _
                "[ParentId], " & _
                "[ProvinceId], " & _
                "[AmphurId], " & _
                "[DistrictId]," & _
                "[Year], " & _
                "[ClassId], " & _
                "[Term], " & _
                "[TeacherId], " & _
                "[Status]) " & _
              "Values (" & _
                "@IdCard, " & _
                "@StudentCode, " & _
                "@PrefixId, " & _
                "@FirstName, " & _
                "@LastName,@Sex, " & _
                "@Birthday, @Address, " & _
                "@Zipcode, " & _
                "@Phone, " & _
                "@BloodGroup, " & _
                "@MedicalProblem, " & _
                "@DoilyPocketMoney, " & _
                "@LearningProblem, " & _
                "@SchoolId, " & _
                "@ParentId, " & _
                "@ProvinceId, " & _
                "@AmphurId, " & _
                "@DistrictId, " & _
                "@Year, " & _
                "@ClassId, " & _
                "@Term, " & _
                "@TeacherId, " & _
                "@Status)" & _
                "SELECT @@Identity"


        'Student  'รหัสประจำตัวประชาชน	คำนำหน้าชื่อ	ชื่อ	นามสเกุล	ชั้น	เทอม	ปีการศึกษา	รหัสประจำตัวนักเรียน	วันเกิด	เพศ	อาการเจ็บป่วยประจำตัว	ความต้องการพิเศษ	ค่าใช้จ่ายในการกินแต่ละวัน	เบอร์ติดต่อนักเรียน	ที่อยู่นักเรียน	ที่อยู่นักเรียน ต ตำบล	อ อำเภอ	จ	จังหวัด   โรงเรียนปัจจุบัน		หมู่เลือด	สถานภาพ


        Return DataManager.ConvertToInteger(SqlHelper.ExecuteScalar(ConnectionString, CommandType.Text, sSQL, _
                                            New SqlParameter("IdCard", pObj.IdCard), _
                                            New SqlParameter("StudentCode", pObj.StudentCode), _
                                            New SqlParameter("PrefixId", pObj.PrefixId), _
                                            New SqlParameter("FirstName", pObj.FirstName), _
                                            New SqlParameter("LastName", pObj.LastName), _
                                            New SqlParameter("Sex", pObj.Sex), _
                                            New SqlParameter("Birthday", pObj.Birthday), _
                                            New SqlParameter("Address", pObj.Address), _
                                            New SqlParameter("Zipcode", pObj.Zipcode), _
                                            New SqlParameter("Phone", pObj.PhoneNumber), _
                                            New SqlParameter("BloodGroup", pObj.Blood), _
                                            New SqlParameter("MedicalProblem", pObj.MedicalProblem), _
                                            New SqlParameter("DoilyPocketMoney", pObj.DoilyPocketMoney), _
                                            New SqlParameter("LearningProblem", pObj.LearningProblem), _
                                            New SqlParameter("SchoolId", pObj.SchoolId), _
                                            New SqlParameter("ParentId", pObj.ParentId), _
                                            New SqlParameter("ProvinceId", pObj.ProvinceId), _
                                            New SqlParameter("AmphurId", pObj.AmphurId), _
                                            New SqlParameter("DistrictId", pObj.DistrictId), _
                                            New SqlParameter("Year", pObj.Year), _
                                            New SqlParameter("ClassId", pObj.ClassId), _
                                            New SqlParameter("Term", pObj.Term), _
                                            New SqlParameter("TeacherId", pObj.TeacherId), _
                                            New SqlParameter("Status", pObj.Status)))
    End Function


    ''' <summary>
    ''' Overwrites all twenty-four data columns of the student matched by StudentId with the values
    ''' in pObj and returns the number of rows changed. pObj.PhoneNumber and pObj.Blood fill the
    ''' Phone and BloodGroup columns.
    ''' </summary>
    Public Function UpdateStudent(ByVal pObj As Student) As Integer
        Dim sSQL As String
        sSQL = " UPDATE Student Set " & _
                    "[IdCard]=@IdCard," & _
                    "[StudentCode]=@StudentCode," & _
                    "[PrefixId]=@PrefixId," & _
                    "[FirstName]=@FirstName," & _
                    "[LastName]=@LastName," & _
                    "[Sex]=@Sex," & _
                    "[Birthday]=@Birthday," & _
                    "[Address]=@Address," & _
                    "[Zipcode] = @Zipcode," & _
                    "[Phone] = @Phone," & _
                    "[BloodGroup] = @BloodGroup," & _
                    "[MedicalProblem] = @MedicalProblem," & _
                    "[DoilyPocketMoney] = @DoilyPocketMoney," & _
                    "[LearningProblem] = @LearningProblem," & _
                    "[SchoolId] = @SchoolId," & _
                    "[ParentId] = @ParentId," & _
                    "[ProvinceId] = @ProvinceId," & _
                    "[AmphurId] = @AmphurId," & _
                    "[DistrictId] = @DistrictId," & _
                    "[Year] = @Year," & _
                    "[ClassId] = @ClassId," & _
                    "[Term] = @Term," & _
                    "[TeacherId] = @TeacherId," & _
                    "[Status] = @Status " & _
                "Where StudentId = @StudentId "
        'Student  'รหัสประจำตัวประชาชน	คำนำหน้าชื่อ	ชื่อ	นามสเกุล	ชั้น	เทอม	ปีการศึกษา	รหัสประจำตัวนักเรียน	วันเกิด	เพศ	อาการเจ็บป่วยประจำตัว	ความต้องการพิเศษ	ค่าใช้จ่ายในการกินแต่ละวัน	เบอร์ติดต่อนักเรียน	ที่อยู่นักเรียน	ที่อยู่นักเรียน ต ตำบล	อ อำเภอ	จ	จังหวัด   โรงเรียนปัจจุบัน		หมู่เลือด	สถานภาพ


        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, sSQL, _
                                        New SqlParameter("@StudentId", pObj.StudentId), _
                                        New SqlParameter("@IdCard", pObj.IdCard), _
                                        New SqlParameter("@StudentCode", pObj.StudentCode), _
                                        New SqlParameter("@PrefixId", pObj.PrefixId), _
                                        New SqlParameter("@FirstName", pObj.FirstName), _
                                        New SqlParameter("@LastName", pObj.LastName), _
                                        New SqlParameter("@Sex", pObj.Sex), _
                                        New SqlParameter("@Birthday", pObj.Birthday), _
                                        New SqlParameter("@Address", pObj.Address), _
                                        New SqlParameter("@Zipcode", pObj.Zipcode), _
                                        New SqlParameter("@Phone", pObj.PhoneNumber), _
                                        New SqlParameter("@BloodGroup", pObj.Blood), _
                                        New SqlParameter("@MedicalProblem", pObj.MedicalProblem), _
                                        New SqlParameter("@DoilyPocketMoney", pObj.DoilyPocketMoney), _
                                        New SqlParameter("@LearningProblem", pObj.LearningProblem), _
                                        New SqlParameter("@SchoolId", pObj.SchoolId), _
                                        New SqlParameter("@ParentId", pObj.ParentId), _
                                        New SqlParameter("@ProvinceId", pObj.ProvinceId), _
                                        New SqlParameter("@AmphurId", pObj.AmphurId), _
                                        New SqlParameter("@DistrictId", pObj.DistrictId), _
                                        New SqlParameter("@Year", pObj.Year), _
                                        New SqlParameter("@ClassId", pObj.ClassId), _
                                        New SqlParameter("@Term", pObj.Term), _
                                        New SqlParameter("@TeacherId", pObj.TeacherId), _
                                        New SqlParameter("@Status", pObj.Status)
                                        )
    End Function

    ''' <summary>
    ''' Deletes one student by id and returns the rows removed. The Integer id is written into the
    ''' SQL text, which then holds only digits and an optional minus sign. This statement leaves as
    ''' they are any rows in ScoreJunior, ScoreSenior and the transaction tables that carry this
    ''' StudentId.
    ''' </summary>
    Public Function DeleteByStudentId(ByVal nStudentId As Integer) As Integer
        Dim sSQL As String
        sSQL = "Delete From Student Where StudentId = " & nStudentId

        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, sSQL)
    End Function

    ''' <summary>
    ''' Returns all students with every column, ordered by FirstName.
    ''' </summary>
    Public Function GetStudentDs() As DataSet
        Dim sSQL As String
        sSQL = "Select * FROM Student Order By FirstName"

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function


    ''' <summary>
    ''' Returns students with their Prefix columns, ordered by StudentId. The inner join leaves out
    ''' a student whose PrefixId has no Prefix row.
    ''' </summary>
    Public Function GetStudentWithPrefixDs() As DataSet
        Dim sSQL As String
        sSQL = "Select * FROM Student JOIN Prefix ON Prefix.PrefixId = Student.PrefixId Order By Student.StudentId"

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    ''' <summary>
    ''' Returns a Student from the first matching row, or Nothing when no student has the id.
    ''' </summary>
    Public Function GetStudentByStudentId(ByVal nStudentId As Integer) As Student
        Dim sSQL As String
        sSQL = "Select * From Student " & _
               "Where StudentId = @StudentId"

        Dim ds As DataSet
        ds = SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                     New SqlParameter("@StudentId", nStudentId))

        If ds.Tables(0).Rows.Count > 0 Then
            Return New Student(ds.Tables(0).Rows(0))
        Else
            Return Nothing
        End If
    End Function


    ''' <summary>
    ''' Inner joins to Prefix, Class and Teacher drop any student lacking a match in any of them.
    ''' sFilter follows the Teacher join after a space and is the only source of a WHERE or ORDER
    ''' BY. With an empty filter every joined row comes back with no set order.
    ''' </summary>
    Public Function GetStudentWithFilter(ByVal sFilter As String) As DataSet
        Dim sSQL As String
        sSQL = "Select * FROM Student " & _
                     " JOIN Prefix ON Prefix.PrefixId = Student.PrefixId " & _
                     " JOIN Class ON Class.ClassId = Student.ClassId " & _
                     " JOIN Teacher ON Teacher.TeacherId = Student.TeacherId " & sFilter

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    ''' <summary>
    ''' Returns a Student for the first row with this code, or Nothing when none has it. There is no
    ''' ORDER BY, so if several rows share a code, the one used is whichever SQL Server returns
    ''' first.
    ''' </summary>
    Public Function GetStudentByStudentCode(ByVal nStudentCode As Integer) As Student
        Dim sSQL As String
        sSQL = "Select * From Student " & _
                    "Where StudentCode = @StudentCode"

        Dim ds As DataSet
        ds = SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                      New SqlParameter("@StudentCode", nStudentCode))

        If ds.Tables(0).Rows.Count > 0 Then
            Return New Student(ds.Tables(0).Rows(0))
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' The default lists students joined to Prefix and Class, highest StudentCode first. A
    ''' non-empty filter rebuilds the statement with the same joins and appends the filter after a
    ''' space, so it can start directly with WHERE. The descending order then applies only if the
    ''' filter supplies its own ORDER BY.
    ''' </summary>
    Public Function SearchStudentCode(ByVal sFilter As String) As DataSet
        Dim sSQL As String
        sSQL = "SELECT * FROM Student " & _
               " JOIN Prefix ON Prefix.PrefixId = Student.PrefixId " & _
               " JOIN Class ON Class.ClassId = Student.ClassId " & _
               " ORDER BY StudentCode DESC "
        If sFilter <> "" Then
            sSQL = "SELECT * FROM Student JOIN Prefix ON Prefix.PrefixId = Student.PrefixId JOIN Class ON Class.ClassId = Student.ClassId " & sFilter
        End If

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    ''' <summary>
    ''' Lists each student's id, names, year, term and class grade with the bad and good totals of
    ''' the ScoreJunior row whose Grade equals the grade of the student's current class. Both joins
    ''' are inner, so a student with no ScoreJunior row for that grade is absent. GROUP BY over
    ''' every selected column, with no aggregate, only removes duplicate rows.
    ''' </summary>
    Public Function SearchStudentCodeForDialog(ByVal sFilter As String) As DataSet
        Dim sSQL As String
        sSQL = "SELECT st.StudentId, st.FirstName, st.LastName,st.Year,st.Term,c.Grade, sc.TotalBadPoint, " & _
               "sc.TotalGoodPoint " & _
               "FROM Student st " & _
               "JOIN ScoreJunior sc ON sc.StudentId = st.StudentId " & _
               "JOIN Class c ON c.ClassId = st.ClassId " & _
               "WHERE sc.Grade = c.Grade " & _
               "GROUP BY " & _
               "st.StudentId, st.FirstName, st.LastName,st.Year,st.Term,c.Grade, sc.TotalBadPoint, sc.TotalGoodPoint"
        If sFilter <> "" Then
            ' The filter lands after the GROUP BY list with nothing in between, so it must begin
            ' with a space. It can only add clauses allowed after GROUP BY, such as HAVING or
            ' ORDER BY, so a further row condition has to go into HAVING on a grouped column.
            sSQL = "SELECT st.StudentId, st.FirstName, st.LastName,st.Year,st.Term,c.Grade, sc.TotalBadPoint, sc.TotalGoodPoint " & _
                  "FROM Student st JOIN ScoreJunior sc ON sc.StudentId = st.StudentId JOIN Class c ON c.ClassId = st.ClassId WHERE sc.Grade = c.Grade GROUP BY st.StudentId, st.FirstName, st.LastName,st.Year,st.Term,c.Grade, sc.TotalBadPoint, sc.TotalGoodPoint" & sFilter
        End If

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    ''' <summary>
    ''' The default lists students joined to Prefix, highest StudentId first. A non-empty filter is
    ''' appended after the join's trailing space and replaces that order.
    ''' </summary>
    Public Function SearchStudentName(ByVal sFilter As String) As DataSet
        Dim sSQL As String
        sSQL = "SELECT * FROM Student JOIN Prefix ON Prefix.PrefixId = Student.PrefixId " & _
               " ORDER BY StudentId DESC"
        If sFilter <> "" Then
            sSQL = "SELECT * FROM Student JOIN Prefix ON Prefix.PrefixId = Student.PrefixId " & sFilter
        End If

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    ''' <summary>
    ''' True when any student already holds this code. The code is sent as a string parameter, and
    ''' Nothing is searched as an empty string.
    ''' </summary>
    Public Function IsExistStudentCode(ByVal sStudentCode As String) As Boolean
        Dim sSQL As String
        sSQL = "SELECT COUNT(StudentCode) FROM Student WHERE StudentCode=@StudentCode"

        Return DataManager.ConvertToInteger(SqlHelper.ExecuteScalar(ConnectionString, CommandType.Text, sSQL, _
                                                                    New SqlParameter("@StudentCode", If(sStudentCode, "")))) > 0
    End Function

    '--------------------------------------------------GoodBehavedCategory--------------------------
    Public Function AddGoodBehavedCategory(ByVal pObj As GoodBehavedCategory) As Integer
        ' Inserts a good-behaviour category with its name and point value and returns the new id
        ' from the SELECT @@Identity in the same batch.
        Dim sSQL As String
        sSQL = "INSERT INTO GoodBehavedCategory " & _
               "([GoodBehavedCategoryName], [GoodBehavedCategoryPoint]) " & _
               "VALUES (@GoodBehavedCategoryName, @GoodBehavedCategoryPoint) " & _
               "SELECT @@Identity"

        Return CInt(SqlHelper.ExecuteScalar(ConnectionString, CommandType.Text, sSQL, _
                                            New SqlParameter("@GoodBehavedCategoryName", pObj.GoodBehavedCategoryName), _
                                            New SqlParameter("@GoodBehavedCategoryPoint", pObj.GoodBehavedCategoryPoint)))
    End Function


    ''' <summary>
    ''' Overwrites name and point for the category matched by id. Transactions store only the
    ''' category id, so queries that join the category report the new point value for past events
    ''' too.
    ''' </summary>
    Public Function UpdateGoodBehavedCategory(ByVal pObj As GoodBehavedCategory) As Integer
        Dim sSQL As String
        sSQL = "UPDATE GoodBehavedCategory SET " & _
               "[GoodBehavedCategoryName] = @GoodBehavedCategoryName, " & _
               "[GoodBehavedCategoryPoint] = @GoodBehavedCategoryPoint WHERE GoodBehavedCategoryId = @GoodBehavedCategoryId "

        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, sSQL, _
                                         New SqlParameter("@GoodBehavedCategoryId", pObj.GoodBehavedCategoryId), _
                                         New SqlParameter("@GoodBehavedCategoryName", pObj.GoodBehavedCategoryName), _
                                         New SqlParameter("@GoodBehavedCategoryPoint", pObj.GoodBehavedCategoryPoint))
    End Function


    ''' <summary>
    ''' Deletes the category by id and returns the rows removed. Transactions pointing at it are not
    ''' removed, and they drop out of the queries here that inner-join the category.
    ''' </summary>
    Public Function DeleteGoodBehavedCategoryByGoodBehavedCategoryId(ByVal nGoodBehavedCategoryId As Integer) As Integer
        Dim sSQL As String
        sSQL = "DELETE GoodBehavedCategory " & _
               "WHERE GoodBehavedCategoryId = @GoodBehavedCategoryId"

        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, sSQL, _
                                         New SqlParameter("@GoodBehavedCategoryId", nGoodBehavedCategoryId))
    End Function

    ''' <summary>
    ''' Returns all good-behaviour categories ordered by name.
    ''' </summary>
    Public Function GetGoodBehavedCategoryDs() As DataSet
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM GoodBehavedCategory " & _
                "ORDER BY GoodBehavedCategoryName"


        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    ''' <summary>
    ''' Returns only categories worth exactly 5 points, highest id first. The 10, 15 and 20 variants
    ''' below differ only in the value tested.
    ''' </summary>
    Public Function GetGoodBehavedCategoryDsFivePoint() As DataSet
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM GoodBehavedCategory " & _
                "WHERE GoodBehavedCategoryPoint = 5 " & _
                "ORDER BY GoodBehavedCategoryId DESC"

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    ''' <summary>
    ''' Returns categories worth exactly 10 points, highest id first.
    ''' </summary>
    Public Function GetGoodBehavedCategoryDsTenPoint() As DataSet
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM GoodBehavedCategory " & _
                "WHERE GoodBehavedCategoryPoint = 10 " & _
                "ORDER BY GoodBehavedCategoryId DESC"

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    ''' <summary>
    ''' Returns categories worth exactly 15 points, highest id first.
    ''' </summary>
    Public Function GetGoodBehavedCategoryDsFifteenPoint() As DataSet
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM GoodBehavedCategory " & _
                "WHERE GoodBehavedCategoryPoint = 15 " & _
                "ORDER BY GoodBehavedCategoryId DESC"


        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    ''' <summary>
    ''' Returns categories worth exactly 20 points, highest id first. Each variant tests equality,
    ''' so a category worth, say, 12 points appears in none of the four lists and only in
    ''' GetGoodBehavedCategoryDs.
    ''' </summary>
    Public Function GetGoodBehavedCategoryDsTwentyPoint() As DataSet
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM GoodBehavedCategory " & _
                "WHERE GoodBehavedCategoryPoint = 20 " & _
                "ORDER BY GoodBehavedCategoryId DESC"

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    ''' <summary>
    ''' Returns a GoodBehavedCategory from the first matching row, or Nothing when the id is
    ''' unknown.
    ''' </summary>
    Public Function GetGoodBehavedCategoryByGoodBehavedCategoryId(ByVal nGoodBehavedCategoryId As Integer) As GoodBehavedCategory
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM GoodBehavedCategory " & _
               "WHERE GoodBehavedCategoryId = @GoodBehavedCategoryId"

        Dim ds As DataSet
        ds = SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                      New SqlParameter("@GoodBehavedCategoryId", nGoodBehavedCategoryId))

        If ds.Tables(0).Rows.Count > 0 Then
            Return New GoodBehavedCategory(ds.Tables(0).Rows(0))
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' True when any category already has this exact name. Nothing is searched as an empty string.
    ''' </summary>
    Public Function IsExistGoodBehavedCategoryName(ByVal sGoodBehavedCategoryName As String) As Boolean
        Dim sSQL As String
        sSQL = "SELECT COUNT(GoodBehavedCategoryName) FROM GoodBehavedCategory WHERE GoodBehavedCategoryName=@GoodBehavedCategoryName"

        Return DataManager.ConvertToInteger(SqlHelper.ExecuteScalar(ConnectionString, CommandType.Text, sSQL, _
                                                                    New SqlParameter("@GoodBehavedCategoryName", If(sGoodBehavedCategoryName, "")))) > 0
    End Function

    ''' <summary>
    ''' The default lists every category by name. A non-empty filter replaces the statement after
    ''' the table name and needs its own leading space.
    ''' </summary>
    Public Function SearchGoodBehavedCategoryName(ByVal sFilter As String) As DataSet
        Dim sSQL As String
        sSQL = "SELECT * FROM GoodBehavedCategory ORDER BY GoodBehavedCategoryName"
        If sFilter <> "" Then
            sSQL = "SELECT * FROM GoodBehavedCategory" & sFilter
        End If

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function


    '--------------------------------------------------MisconductCategory--------------------------
    Public Function AddMisconductCategory(ByVal pObj As MisconductCategory) As Integer
        ' Inserts a misconduct category with its name and point value and returns the new id, read
        ' by SELECT @@Identity in the same batch.
        Dim sSQL As String
        sSQL = "INSERT INTO MisconductCategory " & _
               "([MisconductCategoryName], [MisconductCategoryPoint]) " & _
               "VALUES (@MisconductCategoryName, @MisconductCategoryPoint) " & _
               "SELECT @@Identity"

        Return CInt(SqlHelper.ExecuteScalar(ConnectionString, CommandType.Text, sSQL, _
                                            New SqlParameter("@MisconductCategoryName", pObj.MisconductCategoryName), _
                                            New SqlParameter("@MisconductCategoryPoint", pObj.MisconductCategoryPoint)))
    End Function

    ''' <summary>
    ''' Overwrites name and point for the category matched by id. Transactions store only the
    ''' category id, so report queries that join the category show the new point for earlier events
    ''' as well, and GetBadScoreByStudentCode subtracts the new value.
    ''' </summary>
    Public Function UpdateMisconductCategory(ByVal pObj As MisconductCategory) As Integer
        Dim sSQL As String
        sSQL = "UPDATE MisconductCategory SET " & _
               "[MisconductCategoryName] = @MisconductCategoryName, " & _
               "[MisconductCategoryPoint] = @MisconductCategoryPoint WHERE MisconductCategoryId = @MisconductCategoryId "

        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, sSQL, _
                                         New SqlParameter("@MisconductCategoryId", pObj.MisconductCategoryId), _
                                         New SqlParameter("@MisconductCategoryName", pObj.MisconductCategoryName), _
                                         New SqlParameter("@MisconductCategoryPoint", pObj.MisconductCategoryPoint))
    End Function


    ''' <summary>
    ''' Deletes the category by id and returns the rows removed. Its transactions stay and no longer
    ''' match the inner joins to MisconductCategory.
    ''' </summary>
    Public Function DeleteMisconductCategoryByMisconductCategoryId(ByVal nMisconductCategoryId As Integer) As Integer
        Dim sSQL As String
        sSQL = "DELETE MisconductCategory " & _
               "WHERE MisconductCategoryId = @MisconductCategoryId"

        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, sSQL, _
                                         New SqlParameter("@MisconductCategoryId", nMisconductCategoryId))
    End Function

    ''' <summary>
    ''' Returns all misconduct categories ordered by name.
    ''' </summary>
    Public Function GetMisconductCategoryDs() As DataSet
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM MisconductCategory " & _
                "ORDER BY MisconductCategoryName"


        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    Public Function GetMisconductByStudentIdAndClass() As DataSet
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM MisconductCategory " & _
                "ORDER BY MisconductCategoryName"


        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    ''' <summary>
    ''' Returns categories worth exactly 5 points, highest id first. The 10, 15 and 20 variants
    ''' below test other exact values.
    ''' </summary>
    Public Function GetMisconductCategoryDsFivePoint() As DataSet
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM MisconductCategory " & _
                "WHERE MisconductCategoryPoint = 5 " & _
                "ORDER BY MisconductCategoryId DESC"

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    ''' <summary>
    ''' Returns categories worth exactly 10 points, highest id first.
    ''' </summary>
    Public Function GetMisconductCategoryDsTenPoint() As DataSet
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM MisconductCategory " & _
                "WHERE MisconductCategoryPoint = 10 " & _
                "ORDER BY MisconductCategoryId DESC"

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    ''' <summary>
    ''' Returns categories worth exactly 15 points, highest id first.
    ''' </summary>
    Public Function GetMisconductCategoryDsFifteenPoint() As DataSet
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM MisconductCategory " & _
                "WHERE MisconductCategoryPoint = 15 " & _
                "ORDER BY MisconductCategoryId DESC"

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    ''' <summary>
    ''' Returns categories worth exactly 20 points, highest id first.
    ''' </summary>
    Public Function GetMisconductCategoryDsTwentyPoint() As DataSet
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM MisconductCategory " & _
                "WHERE MisconductCategoryPoint = 20 " & _
                "ORDER BY MisconductCategoryId DESC"

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    ''' <summary>
    ''' Uses &gt; rather than =, so every category above 20 points comes back here, for example 25
    ''' or 40. Values between the fixed steps, such as 12, match none of these five queries.
    ''' </summary>
    Public Function GetMisconductCategoryDsMoreThanTwentyPoint() As DataSet
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM MisconductCategory " & _
                "WHERE MisconductCategoryPoint > 20 " & _
                "ORDER BY MisconductCategoryId DESC"

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    ''' <summary>
    ''' Returns a MisconductCategory from the first matching row, or Nothing when the id is unknown.
    ''' </summary>
    Public Function GetMisconductCategoryByMisconductCategoryId(ByVal nMisconductCategoryId As Integer) As MisconductCategory
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM MisconductCategory " & _
               "WHERE MisconductCategoryId = @MisconductCategoryId"

        Dim ds As DataSet
        ds = SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                      New SqlParameter("@MisconductCategoryId", nMisconductCategoryId))

        If ds.Tables(0).Rows.Count > 0 Then
            Return New MisconductCategory(ds.Tables(0).Rows(0))
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' True when any misconduct category already has this exact name. Nothing is searched as an
    ''' empty string.
    ''' </summary>
    Public Function IsExistMisconductCategoryName(ByVal sMisconductCategoryName As String) As Boolean
        Dim sSQL As String
        sSQL = "SELECT COUNT(MisconductCategoryName) FROM MisconductCategory WHERE MisconductCategoryName=@MisconductCategoryName"

        Return DataManager.ConvertToInteger(SqlHelper.ExecuteScalar(ConnectionString, CommandType.Text, sSQL, _
                                                                    New SqlParameter("@MisconductCategoryName", If(sMisconductCategoryName, "")))) > 0
    End Function

    ''' <summary>
    ''' The default lists every category by name. A non-empty filter is appended right after the
    ''' table name and replaces that order.
    ''' </summary>
    Public Function SearchMisconductCategoryName(ByVal sFilter As String) As DataSet
        Dim sSQL As String
        sSQL = "SELECT * FROM MisconductCategory ORDER BY MisconductCategoryName"
        If sFilter <> "" Then
            sSQL = "SELECT * FROM MisconductCategory" & sFilter
        End If

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    '----------------------------------MisconductTransaction------------------
    '------------------------------------------------------------------------------------
    Public Function AddMisconductCategoryTransaction(ByVal pObj As MisconductCategoryTransaction) As Integer
        ' Records one misconduct event: the category, the user who entered it, the date, the
        ' student, and the year, term, class and teacher at that time. Because year, term, class
        ' and teacher are copied into the event, later changes to the Student row do not alter
        ' past events. Returns the new transaction id.
        Dim sSQL As String
        sSQL = "INSERT INTO MisconductCategoryTransaction " & _
               "([MisconductCategoryId], [UserId], [MisconductCategoryDate], [MisconductCategoryYear], [MisconductCategoryTerm], [MisconductCategoryClassId], [MisconductCategoryTeacherId], [StudentId]) " & _
               "VALUES (@MisconductCategoryId, @UserId, @MisconductCategoryDate, @MisconductCategoryYear, @MisconductCategoryTerm, @MisconductCategoryClassId, @MisconductCategoryTeacherId, @StudentId) " & _
               "SELECT @@Identity"

        ' The eight parameters match the eight placeholders by name, and CInt converts the Decimal
        ' identity.
        Return CInt(SqlHelper.ExecuteScalar(ConnectionString, CommandType.Text, sSQL, _
                                             New SqlParameter("@MisconductCategoryId", pObj.MisconductCategoryId), _
                                             New SqlParameter("@UserId", pObj.UserId), _
                                             New SqlParameter("@MisconductCategoryDate", pObj.MisconductCategoryDate), _
                                             New SqlParameter("@MisconductCategoryYear", pObj.MisconductCategoryYear), _
                                             New SqlParameter("@MisconductCategoryTerm", pObj.MisconductCategoryTerm), _
                                             New SqlParameter("@MisconductCategoryClassId", pObj.MisconductCategoryClassId), _
                                             New SqlParameter("@MisconductCategoryTeacherId", pObj.MisconductCategoryTeacherId), _
                                             New SqlParameter("@StudentId", pObj.StudentId)))
    End Function


    ''' <summary>
    ''' Overwrites every stored field of the event matched by its transaction id, including
    ''' StudentId and category. Returns the number of rows changed, 0 when the id is unknown.
    ''' </summary>
    Public Function UpdateMisconductCategoryTransaction(ByVal pObj As MisconductCategoryTransaction) As Integer
        Dim sSQL As String
        sSQL = "UPDATE MisconductCategoryTransaction SET " & _
               "[MisconductCategoryId] = @MisconductCategoryId, " & _
               "[UserId] = @UserId, " & _
               "[MisconductCategoryDate] = @MisconductCategoryDate, " & _
               "[MisconductCategoryYear] = @MisconductCategoryYear, " & _
               "[MisconductCategoryTerm] = @MisconductCategoryTerm, " & _
                "[MisconductCategoryClassId] = @MisconductCategoryClassId, " & _
               "[MisconductCategoryTeacherId] = @MisconductCategoryTeacherId, " & _
               "[StudentId] = @StudentId " & _
               "WHERE MisconductCategoryTransactionId = @MisconductCategoryTransactionId "

        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, sSQL, _
                                         New SqlParameter("@MisconductCategoryTransactionId", pObj.MisconductCategoryTransactionId), _
                                         New SqlParameter("@MisconductCategoryId", pObj.MisconductCategoryId), _
                                         New SqlParameter("@UserId", pObj.UserId), _
                                         New SqlParameter("@MisconductCategoryDate", pObj.MisconductCategoryDate), _
                                         New SqlParameter("@MisconductCategoryYear", pObj.MisconductCategoryYear), _
                                         New SqlParameter("@MisconductCategoryTerm", pObj.MisconductCategoryTerm), _
                                         New SqlParameter("@MisconductCategoryClassId", pObj.MisconductCategoryClassId), _
                                         New SqlParameter("@MisconductCategoryTeacherId", pObj.MisconductCategoryTeacherId), _
                                         New SqlParameter("@StudentId", pObj.StudentId))
    End Function


    ''' <summary>
    ''' Deletes one event and returns the rows removed. This statement does not adjust ScoreJunior
    ''' or ScoreSenior totals; in this class those totals are written only by the AddScore and
    ''' UpdateScore methods.
    ''' </summary>
    Public Function DeleteMisconductCategoryTransactionByMisconductCategoryTransactionId(ByVal nMisconductCategoryTransactionId As Integer) As Integer
        Dim sSQL As String
        sSQL = "DELETE MisconductCategoryTransaction " & _
               "WHERE MisconductCategoryTransactionId = @MisconductCategoryTransactionId"

        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, sSQL, _
                                         New SqlParameter("@MisconductCategoryTransactionId", nMisconductCategoryTransactionId))
    End Function

    ''' <summary>
    ''' Returns every misconduct event. There is no ORDER BY, so row order is whatever SQL Server
    ''' returns.
    ''' </summary>
    Public Function GetMisconductCategoryTransactionDs() As DataSet
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM MisconductCategoryTransaction"

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    ''' <summary>
    ''' Returns a MisconductCategoryTransaction from the first matching row, or Nothing when the id
    ''' is unknown.
    ''' </summary>
    Public Function GetMisconductCategoryTransactionByMisconductCategoryTransactionId(ByVal nMisconductCategoryTransactionId As Integer) As MisconductCategoryTransaction
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM MisconductCategoryTransaction " & _
               "WHERE MisconductCategoryTransactionId = @MisconductCategoryTransactionId"

        Dim ds As DataSet
        ds = SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                      New SqlParameter("@MisconductCategoryTransactionId", nMisconductCategoryTransactionId))

        If ds.Tables(0).Rows.Count > 0 Then
            Return New MisconductCategoryTransaction(ds.Tables(0).Rows(0))
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Returns the category id and name of misconduct events. The student and every other condition
    ''' come solely from sFilter, appended after the Score join. Each event joins every Score row of
    ''' its student, so an event repeats once per Score row unless the filter narrows or groups
    ''' them.
    ''' </summary>
    Public Function GetBadForInviteParentByStudentId(ByVal sFilter As String) As DataSet
        Dim sSQL As String
        sSQL = "SELECT c.MisconductCategoryId, c.MisconductCategoryName " & _
                " FROM MisconductCategoryTransaction b " & _
                " JOIN Student st ON st.StudentId = b.StudentId " & _
                " JOIN Prefix p ON p.PrefixId = st.PrefixId  " & _
                " JOIN MisconductCategory c ON c.MisconductCategoryId = b.MisconductCategoryId  " & _
                " JOIN Score sc ON sc.StudentId = st.StudentId  " & sFilter


        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    ''' <summary>
    ''' Works like GetBadForInviteParentByStudentId but joins ScoreJunior and also returns the
    ''' category's point. For example, a filter on the student and on sc.Grade keeps one ScoreJunior
    ''' row per event.
    ''' </summary>
    Public Function GetBadJuniorForInviteParentByStudentId(ByVal sFilter As String) As DataSet
        Dim sSQL As String
        sSQL = "SELECT c.MisconductCategoryId, c.MisconductCategoryName, c.MisconductCategoryPoint " & _
                " FROM MisconductCategoryTransaction b " & _
                " JOIN Student st ON st.StudentId = b.StudentId " & _
                " JOIN Prefix p ON p.PrefixId = st.PrefixId  " & _
                " JOIN MisconductCategory c ON c.MisconductCategoryId = b.MisconductCategoryId  " & _
                " JOIN ScoreJunior sc ON sc.StudentId = st.StudentId  " & sFilter


        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    '----------------------------------GoodBehavedTransaction------------------

    '----------------------------------------------------------------------------------
    Public Function AddGoodBehavedCategoryTransaction(ByVal pObj As GoodBehavedCategoryTransaction) As Integer
        ' Records one good-behaviour event with its category, recording user, student, date, year,
        ' term, class and teacher, and returns the new transaction id. The copied year, term,
        ' class and teacher keep the event's context even if the Student row changes later.
        Dim sSQL As String
        sSQL = "INSERT INTO GoodBehavedCategoryTransaction " & _
               "([GoodBehavedCategoryId], [UserId], [StudentId], [GoodBehavedCategoryDate], [GoodBehavedCategoryYear], [GoodBehavedCategoryTerm], [GoodBehavedCategoryClassId], [GoodBehavedCategoryTeacherId]) " & _
               "VALUES (@GoodBehavedCategoryId, @UserId, @StudentId, @GoodBehavedCategoryDate, @GoodBehavedCategoryYear, @GoodBehavedCategoryTerm, @GoodBehavedCategoryClassId, @GoodBehavedCategoryTeacherId) " & _
               " SELECT @@Identity"

        ' Parameters bind by name, so their order here can differ from the column order. CInt
        ' converts the Decimal identity.
        Return CInt(SqlHelper.ExecuteScalar(ConnectionString, CommandType.Text, sSQL, _
                                            New SqlParameter("@GoodBehavedCategoryId", pObj.GoodBehavedCategoryId), _
                                            New SqlParameter("@UserId", pObj.UserId), _
                                            New SqlParameter("@StudentId", pObj.StudentId), _
                                            New SqlParameter("@GoodBehavedCategoryDate", pObj.GoodBehavedCategoryDate), _
                                            New SqlParameter("@GoodBehavedCategoryYear", pObj.GoodBehavedCategoryYear), _
                                            New SqlParameter("@GoodBehavedCategoryTerm", pObj.GoodBehavedCategoryTerm), _
                                             New SqlParameter("@GoodBehavedCategoryClassId", pObj.GoodBehavedCategoryClassId), _
                                            New SqlParameter("@GoodBehavedCategoryTeacherId", pObj.GoodBehavedCategoryTeacherId)))
    End Function


    Public Function UpdateGoodBehavedCategoryTransaction(ByVal pObj As GoodBehavedCategoryTransaction) As Integer
        Dim sSQL As String
        sSQL = "UPDATE GoodBehavedCategoryTransaction SET " & _
               "[GoodBehavedCategoryId] = @GoodBehavedCategoryId, " & _
               "[UserId] = @UserId, " & _
                 "[StudentId] = @StudentId, " & _
               "[GoodBehavedCategoryDate] = @GoodBehavedCategoryDate, " & _
               "[GoodBehavedCategoryYear] = @GoodBehavedCategoryYear, " & _
               "[GoodBehavedCategoryTerm] = @GoodBehavedCategoryTerm " & _
               "WHERE GoodBehavedCategoryTransactionId = @GoodBehavedCategoryTransactionId "

        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, sSQL, _
                                         New SqlParameter("@GoodBehavedCategoryTransactionId", pObj.GoodBehavedCategoryTransactionId), _
                                         New SqlParameter("@GoodBehavedCategoryId", pObj.GoodBehavedCategoryId), _
                                         New SqlParameter("@UserId", pObj.UserId), _
                                          New SqlParameter("@StudentId", pObj.StudentId), _
                                         New SqlParameter("@GoodBehavedCategoryDate", pObj.GoodBehavedCategoryDate), _
                                         New SqlParameter("@GoodBehavedCategoryYear", pObj.GoodBehavedCategoryYear), _
                                         New SqlParameter("@GoodBehavedCategoryTerm", pObj.GoodBehavedCategoryTerm))
    End Function


    ''' <summary>
    ''' Deletes one event by id and returns the rows removed. Score totals are not recalculated
    ''' here.
    ''' </summary>
    Public Function DeleteGoodBehavedCategoryTransactionByGoodBehavedCategoryTransactionId(ByVal nGoodBehavedCategoryTransactionId As Integer) As Integer
        Dim sSQL As String
        sSQL = "DELETE GoodBehavedCategoryTransaction " & _
               "WHERE GoodBehavedCategoryTransactionId = @GoodBehavedCategoryTransactionId"

        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, sSQL, _
                                         New SqlParameter("@GoodBehavedCategoryTransactionId", nGoodBehavedCategoryTransactionId))
    End Function

    ''' <summary>
    ''' Returns every good-behaviour event, unordered.
    ''' </summary>
    Public Function GetGoodBehavedCategoryTransactionDs() As DataSet
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM GoodBehavedCategoryTransaction"


        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function


    ''' <summary>
    ''' Returns a GoodBehavedCategoryTransaction from the first matching row, or Nothing when the id
    ''' is unknown.
    ''' </summary>
    Public Function GetGoodBehavedCategoryTransactionByGoodBehavedCategoryTransactionId(ByVal nGoodBehavedCategoryTransactionId As Integer) As GoodBehavedCategoryTransaction
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM GoodBehavedCategoryTransaction " & _
               "WHERE GoodBehavedCategoryTransactionId = @GoodBehavedCategoryTransactionId"

        Dim ds As DataSet
        ds = SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                      New SqlParameter("@GoodBehavedCategoryTransactionId", nGoodBehavedCategoryTransactionId))

        If ds.Tables(0).Rows.Count > 0 Then
            Return New GoodBehavedCategoryTransaction(ds.Tables(0).Rows(0))
        Else
            Return Nothing
        End If
    End Function

    '-------------------------------------------------------------------------------
    '-- Parent-------------------------------------------------------------------------------------
    Public Function AddParent(ByVal pObj As Parent) As Integer
        ' Inserts a parent with thirteen data columns and returns the new ParentId. Student rows
        ' refer to it through their ParentId, which GetStudentsReport follows with an inner join.
        Dim sSQL As String
        sSQL = "INSERT INTO Parent " & _
               "([IdCard], [PrefixId], [FirstName], [LastName], [Sex], [Address], [Zipcode], [Phone], [Job], [Location], [ProvinceId], [AmphurId], [DistrictId]) " & _
               "VALUES (@IdCard, @PrefixId, @FirstName, @LastName, @Sex, @Address, @Zipcode, @Phone, @job, @Location, @ProvinceId, @AmphurId, @DistrictId) " & _
               "SELECT @@Identity"

        ' CInt converts the identity from SELECT @@Identity; an insert error throws first.
        Return CInt(SqlHelper.ExecuteScalar(ConnectionString, CommandType.Text, sSQL, _
                                            New SqlParameter("@IdCard", pObj.IdCard), _
                                            New SqlParameter("@PrefixId", pObj.PrefixId), _
                                            New SqlParameter("@FirstName", pObj.FirstName), _
                                            New SqlParameter("@LastName", pObj.LastName), _
                                            New SqlParameter("@Sex", pObj.Sex), _
                                            New SqlParameter("@Address", pObj.Address), _
                                            New SqlParameter("@Zipcode", pObj.Zipcode), _
                                            New SqlParameter("@Phone", pObj.Phone), _
                                            New SqlParameter("@Job", pObj.Job), _
                                            New SqlParameter("@Location", pObj.Location), _
                                            New SqlParameter("@ProvinceId", pObj.ProvinceId), _
                                            New SqlParameter("@AmphurId", pObj.AmphurId), _
                                            New SqlParameter("@DistrictId", pObj.DistrictId)))
    End Function


    ''' <summary>
    ''' Overwrites all thirteen data columns of the parent matched by ParentId and returns the
    ''' number of rows changed. Every student pointing at this parent shows the new details in
    ''' GetStudentsReport.
    ''' </summary>
    Public Function UpdateParent(ByVal pObj As Parent) As Integer
        Dim sSQL As String
        sSQL = "UPDATE Parent SET " & _
               " [IdCard] = @IdCard, " & _
               " [PrefixId] = @PrefixId, " & _
               " [FirstName] = @FirstName, " & _
               " [LastName] = @LastName, " & _
               " [Sex] = @Sex, " & _
               " [Address] = @Address, " & _
               " [Zipcode] = @Zipcode, " & _
               " [Phone] = @Phone, " & _
               " [Job] = @Job, " & _
               " [Location] = @Location, " & _
               " [ProvinceId] = @ProvinceId, " & _
               " [AmphurId] = @AmphurId, " & _
               " [DistrictId] = @DistrictId " & _
               " WHERE ParentId = @ParentId "

        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, sSQL, _
                                         New SqlParameter("@ParentId", pObj.ParentId), _
                                         New SqlParameter("@IdCard", pObj.IdCard), _
                                         New SqlParameter("@PrefixId", pObj.PrefixId), _
                                         New SqlParameter("@FirstName", pObj.FirstName), _
                                         New SqlParameter("@LastName", pObj.LastName), _
                                         New SqlParameter("@Sex", pObj.Sex), _
                                         New SqlParameter("@Address", pObj.Address), _
                                         New SqlParameter("@Zipcode", pObj.Zipcode), _
                                         New SqlParameter("@Phone", pObj.Phone), _
                                         New SqlParameter("@Job", pObj.Job), _
                                         New SqlParameter("@Location", pObj.Location), _
                                         New SqlParameter("@ProvinceId", pObj.ProvinceId), _
                                         New SqlParameter("@AmphurId", pObj.AmphurId), _
                                         New SqlParameter("@DistrictId", pObj.DistrictId))
    End Function


    ''' <summary>
    ''' Deletes the parent by id and returns the rows removed. GetStudentsReport joins Parent with
    ''' an inner join, so students that still carry this ParentId no longer produce a row there.
    ''' </summary>
    Public Function DeleteParentByParentId(ByVal nParentId As Integer) As Integer
        Dim sSQL As String
        sSQL = "DELETE Parent " & _
               "WHERE ParentId = @ParentId"

        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, sSQL, _
                                         New SqlParameter("@ParentId", nParentId))
    End Function

    ''' <summary>
    ''' Returns all parents ordered by ParentId.
    ''' </summary>
    Public Function GetParentDs() As DataSet
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM Parent " & _
               "ORDER BY ParentId"

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    ''' <summary>
    ''' Returns ParentId and ParentFullName, ordered by ParentId rather than by name. The name is
    ''' first and last name joined by a space, so 'A' and 'B' give 'A B'. A NULL part makes the
    ''' whole name NULL under SQL Server's default handling of +.
    ''' </summary>
    Public Function GetParentDropdownDs() As DataSet

        Dim sSQL As String
        sSQL = "SELECT " & _
                "ParentId, " & _
                "FirstName + ' ' + LastName As ParentFullName " & _
                "FROM Parent " & _
                "ORDER BY ParentId"


        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    ''' <summary>
    ''' Returns a Parent from the first matching row, or Nothing when the id is unknown.
    ''' </summary>
    Public Function GetParentByParentId(ByVal nParentId As Integer) As Parent
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM Parent " & _
               "WHERE ParentId = @ParentId"


        Dim ds As DataSet
        ds = SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                      New SqlParameter("@ParentId", nParentId))

        If ds.Tables(0).Rows.Count > 0 Then
            Return New Parent(ds.Tables(0).Rows(0))
        Else
            Return Nothing
        End If
    End Function


    Public Function IsExistParentName(ByVal sParentName As String) As Boolean
        Dim sSQL As String
        sSQL = "SELECT COUNT(ParentName) FROM Parent WHERE ParentName=@ParentName"

        Return DataManager.ConvertToInteger(SqlHelper.ExecuteScalar(ConnectionString, CommandType.Text, sSQL, _
                                                                    New SqlParameter("@ParentName", If(sParentName, "")))) > 0
    End Function

    ''' <summary>
    ''' The default returns every parent by ParentId. A non-empty filter is appended straight after
    ''' 'Parent' and so must begin with a space.
    ''' </summary>
    Public Function SearchParent(ByVal sFilter As String) As DataSet
        Dim sSQL As String
        sSQL = "SELECT * FROM Parent ORDER BY ParentId"
        If sFilter <> "" Then
            sSQL = "SELECT * FROM Parent" & sFilter
        End If

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    '--------------------------------------------ScoreJunior-------------------
    '---------------------------------------------------------------------------------
    Public Function AddScoreJunior(ByVal pObj As ScoreJunior) As Integer
        ' Creates the row holding one student's running bad and good totals for one grade and
        ' returns its identity. Later changes go through UpdateScoreJunior, which finds the row by
        ' StudentId and Grade, not by this identity.
        Dim sSQL As String
        sSQL = "INSERT INTO ScoreJunior " & _
               "([Grade], [StudentId], [TotalBadPoint], [TotalGoodPoint]) " & _
               "VALUES (@Grade, @StudentId, @TotalBadPoint, @TotalGoodPoint) " & _
               "SELECT @@Identity"

        ' CInt converts the Decimal identity returned by the batch.
        Return CInt(SqlHelper.ExecuteScalar(ConnectionString, CommandType.Text, sSQL, _
                                              New SqlParameter("@Grade", pObj.Grade), _
                                              New SqlParameter("@StudentId", pObj.StudentId), _
                                              New SqlParameter("@TotalBadPoint", pObj.TotalBadPoint), _
                                              New SqlParameter("@TotalGoodPoint", pObj.TotalGoodPoint)))
    End Function


    ''' <summary>
    ''' Rewrites only the two totals of the row matched by StudentId and Grade together; StudentId
    ''' and Grade themselves never change here. Returns 0 when no row exists for that pair. This
    ''' method never creates a row; that is left to AddScoreJunior.
    ''' </summary>
    Public Function UpdateScoreJunior(ByVal pObj As ScoreJunior) As Integer
        Dim sSQL As String
        sSQL = "UPDATE ScoreJunior SET " & _
               "[TotalBadPoint] = @TotalBadPoint, " & _
               "[TotalGoodPoint] = @TotalGoodPoint " & _
               "WHERE StudentId = @StudentId AND Grade = @Grade "

        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, sSQL, _
                                        New SqlParameter("@StudentId", pObj.StudentId), _
                                         New SqlParameter("@Grade", pObj.Grade), _
                                       New SqlParameter("@TotalBadPoint", pObj.TotalBadPoint), _
                                        New SqlParameter("@TotalGoodPoint", pObj.TotalGoodPoint))
    End Function


    ''' <summary>
    ''' Joins Student to bring the student's columns into the same row, so a score row whose student
    ''' no longer exists is not found. Returns the row for the given student and grade as a
    ''' ScoreJunior, or Nothing.
    ''' </summary>
    Public Function GetScoreJuniorByIdAndGrade(ByVal nStudentId As Integer, ByVal nGrade As Integer) As ScoreJunior
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM ScoreJunior " & _
               "JOIN Student ON Student.StudentId = ScoreJunior.StudentId " & _
               "WHERE ScoreJunior.StudentId = @StudentId AND ScoreJunior.Grade = @Grade"

        Dim ds As DataSet
        ds = SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                      New SqlParameter("@StudentId", nStudentId), _
                                      New SqlParameter("@Grade", nGrade))

        If ds.Tables(0).Rows.Count > 0 Then
            Return New ScoreJunior(ds.Tables(0).Rows(0))
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' There is no grade condition, so a student with rows for grades 1 and 2 matches two rows.
    ''' With no ORDER BY, the ScoreJunior is built from whichever row SQL Server returns first.
    ''' Returns Nothing when the student has no junior row.
    ''' </summary>
    Public Function GetScoreJuniorByStudentId(ByVal nStudentId As Integer) As ScoreJunior
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM ScoreJunior " & _
               "JOIN Student ON Student.StudentId = ScoreJunior.StudentId " & _
               "WHERE ScoreJunior.StudentId = @StudentId"


        Dim ds As DataSet
        ds = SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                      New SqlParameter("@StudentId", nStudentId))

        If ds.Tables(0).Rows.Count > 0 Then
            Return New ScoreJunior(ds.Tables(0).Rows(0))
        Else
            Return Nothing
        End If
    End Function


    ''' <summary>
    ''' Removes the student's junior rows for every grade at once and returns how many were removed,
    ''' for example 3 for a student with rows for three grades.
    ''' </summary>
    Public Function DeleteScoreJuniorByStudentId(ByVal nStudentId As Integer) As Integer
        Dim sSQL As String
        sSQL = "DELETE ScoreJunior " & _
               "WHERE StudentId = @StudentId"

        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, sSQL, _
                                         New SqlParameter("@StudentId", nStudentId))
    End Function

    ''' <summary>
    ''' Produces one output row per good-behaviour event paired with each of the student's
    ''' ScoreJunior rows. sFilter, appended after the last join, supplies all conditions.
    ''' Unfiltered, a student with three events and rows for two grades appears six times.
    ''' </summary>
    Public Function GetGoodScoreJuniorWithFilter(ByVal sFilter As String) As DataSet
        Dim sSQL As String
        sSQL = "SELECT st.StudentId, st.StudentCode, st.FirstName, st.LastName, sc.Grade, sc.TotalGoodPoint " & _
                " FROM GoodBehavedCategoryTransaction b " & _
                " JOIN Student st ON st.StudentId = b.StudentId " & _
                " JOIN Prefix p ON p.PrefixId = st.PrefixId  " & _
                " JOIN ScoreJunior sc ON sc.StudentId = st.StudentId  " & sFilter

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    ''' <summary>
    ''' Returns all ScoreJunior and Student columns for rows chosen by sFilter, which follows the
    ''' Student join after a space. When the DataSet is filled, the repeated StudentId column gets a
    ''' numeric suffix.
    ''' </summary>
    Public Function GetGoodScoreJunior(ByVal sFilter As String) As DataSet
        Dim sSQL As String
        sSQL = "SELECT * " & _
                " FROM ScoreJunior j " & _
                " JOIN Student st ON st.StudentId = j.StudentId " & sFilter

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    '--------------------------------------------ScoreSenior-------------------
    '---------------------------------------------------------------------------------
    Public Function AddScoreSenior(ByVal pObj As ScoreSenior) As Integer
        ' Senior counterpart of AddScoreJunior: creates one student's totals row for one grade in
        ' ScoreSenior and returns its identity.
        Dim sSQL As String
        sSQL = "INSERT INTO ScoreSenior " & _
               "([Grade], [StudentId], [TotalBadPoint], [TotalGoodPoint]) " & _
               "VALUES (@Grade, @StudentId, @TotalBadPoint, @TotalGoodPoint) " & _
               "SELECT @@Identity"

        ' CInt converts the Decimal identity; a failed insert throws first.
        Return CInt(SqlHelper.ExecuteScalar(ConnectionString, CommandType.Text, sSQL, _
                                              New SqlParameter("@Grade", pObj.Grade), _
                                              New SqlParameter("@StudentId", pObj.StudentId), _
                                              New SqlParameter("@TotalBadPoint", pObj.TotalBadPoint), _
                                              New SqlParameter("@TotalGoodPoint", pObj.TotalGoodPoint)))
    End Function


    ''' <summary>
    ''' Rewrites only the totals of the ScoreSenior row matched by StudentId and Grade. Returns 0
    ''' when no such row exists, since this method never inserts.
    ''' </summary>
    Public Function UpdateScoreSenior(ByVal pObj As ScoreSenior) As Integer
        Dim sSQL As String
        sSQL = "UPDATE ScoreSenior SET " & _
               "[TotalBadPoint] = @TotalBadPoint, " & _
               "[TotalGoodPoint] = @TotalGoodPoint " & _
               "WHERE StudentId = @StudentId AND Grade = @Grade "

        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, sSQL, _
                                        New SqlParameter("@StudentId", pObj.StudentId), _
                                        New SqlParameter("@Grade", pObj.Grade), _
                                        New SqlParameter("@TotalBadPoint", pObj.TotalBadPoint), _
                                       New SqlParameter("@TotalGoodPoint", pObj.TotalGoodPoint))
    End Function

    ''' <summary>
    ''' Returns the ScoreSenior row for the student and grade, or Nothing when there is none. The
    ''' join to Student puts the student's columns in the same row.
    ''' </summary>
    Public Function GetScoreSeniorByIdAndGrade(ByVal nStudentId As Integer, ByVal nGrade As Integer) As ScoreSenior
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM ScoreSenior " & _
               "JOIN Student ON Student.StudentId = ScoreSenior.StudentId " & _
               "WHERE ScoreSenior.StudentId = @StudentId AND ScoreSenior.Grade = @Grade"

        Dim ds As DataSet
        ds = SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                      New SqlParameter("@StudentId", nStudentId), _
                                      New SqlParameter("@Grade", nGrade))

        If ds.Tables(0).Rows.Count > 0 Then
            Return New ScoreSenior(ds.Tables(0).Rows(0))
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Matches every senior grade the student has. Without an ORDER BY, the first returned row
    ''' becomes the ScoreSenior. Returns Nothing when no row exists.
    ''' </summary>
    Public Function GetScoreSeniorByStudentId(ByVal nStudentId As Integer) As ScoreSenior
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM ScoreSenior " & _
               "JOIN Student ON Student.StudentId = ScoreSenior.StudentId " & _
               "WHERE ScoreSenior.StudentId = @StudentId"


        Dim ds As DataSet
        ds = SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                      New SqlParameter("@StudentId", nStudentId))

        If ds.Tables(0).Rows.Count > 0 Then
            Return New ScoreSenior(ds.Tables(0).Rows(0))
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Removes all of the student's ScoreSenior rows, for every grade, and returns the count
    ''' removed.
    ''' </summary>
    Public Function DeleteScoreSeniorByStudentId(ByVal nStudentId As Integer) As Integer
        Dim sSQL As String
        sSQL = "DELETE ScoreSenior " & _
               "WHERE StudentId = @StudentId"

        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, sSQL, _
                                         New SqlParameter("@StudentId", nStudentId))
    End Function

    ''' <summary>
    ''' Senior counterpart of GetGoodScoreJuniorWithFilter that also returns TotalBadPoint. Each
    ''' good-behaviour event repeats once per ScoreSenior row of its student unless sFilter narrows
    ''' it.
    ''' </summary>
    Public Function GetGoodScoreSeniorWithFilter(ByVal sFilter As String) As DataSet
        Dim sSQL As String
        sSQL = "SELECT st.StudentId, st.StudentCode, st.FirstName, st.LastName, sc.Grade, sc.TotalBadPoint, sc.TotalGoodPoint " & _
                " FROM GoodBehavedCategoryTransaction b " & _
                " JOIN Student st ON st.StudentId = b.StudentId " & _
                " JOIN Prefix p ON p.PrefixId = st.PrefixId  " & _
                " JOIN ScoreSenior sc ON sc.StudentId = st.StudentId  " & sFilter

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    ''' <summary>
    ''' Returns all ScoreSenior and Student columns for the rows sFilter selects. The filter follows
    ''' the join after a space and supplies every condition.
    ''' </summary>
    Public Function GetGoodScoreSenior(ByVal sFilter As String) As DataSet
        Dim sSQL As String
        sSQL = "SELECT * " & _
                " FROM ScoreSenior s " & _
                " JOIN Student st ON st.StudentId = s.StudentId " & sFilter

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    '--------------------------------------------------Reports----------------------------------
    '-------------------------------------------------------------------------------------------

    Public Function GetStudentsReport(ByVal sStudentCode As String) As DataSet
        Dim sSQL As String
        ' Builds the record report for one student code under the aliases listed here. It returns
        ' class name, the parent's name, address, zipcode, phone, job and workplace, the teacher's
        ' name, and the student's health, daily money and learning fields. Inner joins to Parent,
        ' Class and Teacher mean a student lacking any of them yields no row, and the + name joins
        ' give NULL when a part is NULL.
        sSQL = "SELECT s.StudentCode, c.ClassName, s.FirstName, s.LastName, s.BloodGroup, s.IdCard, " & _
              " s.BirthDay, p.FirstName + ' ' + p.LastName As ParentsName, p.Address As ParentsAddress, " & _
              " p.Zipcode As ParentsZipcode, p.Phone AS ParentsTel, p.Job As ParentsOc, p.Location As ParentsWork, " & _
              " s.MedicalProblem As StudentMedical, t.TeacherFirstName + ' ' + t.TeacherLastName As TeacherName, " & _
              " s.DoilyPocketMoney As MoneyToSchool, s.LearningProblem As Problem " & _
              " FROM Student s " & _
              " JOIN Parent p ON p.ParentId = s.ParentId " & _
              " JOIN Class c ON c.ClassId = s.ClassId " & _
              " JOIN Teacher t ON t.TeacherId = s.TeacherId" & _
              " WHERE s.StudentCode = @StudentCode"
        'ประวัตินักเรียน '  'รหัสประจำตัวประชาชน s.IdCard	คำนำหน้าชื่อ s.Prefix	ชื่อ	นามสเกุล	วันเดือนปีเกิด 	หมู่เลือด 	ห้องที่เรียน ห้อง	ครูประจำชั้น 	ชื่อผู้ปกครอง 	นามสเกุลผู้ปกครอง	ที่อยู่ผู้ปกครอง	รหัสไปสณีย์ (Zipcode)	เบอร์โทรติดต่อผู้ปกครอง	อาชีพผู้ปกครอง พ่อ กับ แม่	ที่ทำงานผู้ปกครอง พ่อ กับ แม่	อาการเจ็บป่วยประจำตัว (MedicalProblem))	ค่าใช้จ่ายในการกินแต่ละวัน	ความต้องการพิเศษ

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                        New SqlParameter("@StudentCode", sStudentCode))

    End Function

    ''' <summary>
    ''' Returns every Student row and column, unordered.
    ''' </summary>
    Public Function GetStudentsReport2() As DataSet
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM Student"


        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    ''' <summary>
    ''' Returns the student as a DataSet rather than a Student object. The table is empty when no
    ''' student has the id.
    ''' </summary>
    Public Function GetStudentsReportById(ByVal nStudentId As Integer) As DataSet
        Dim sSQL As String
        sSQL = "SELECT * FROM Student WHERE Student.StudentId = @StudentId"

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                        New SqlParameter("@StudentId", nStudentId))

    End Function

    ''' <summary>
    ''' For one class and one Score grade, lists each student's id, full name and code with the
    ''' misconduct and good-behaviour totals from Score. GROUP BY over every selected column, with
    ''' no aggregate, merges identical rows, so a student shows once per distinct pair of totals.
    ''' FullName is first name, space, last name.
    ''' </summary>
    Public Function GetBadByClassAndGrade(ByVal nClass As Integer, ByVal nGrade As Integer) As DataSet
        Dim sSQL As String
        sSQL = "SELECT u.StudentId, u.FirstName + ' ' + u.LastName AS FullName, " & _
                " u.StudentCode, s.TotalMisconductCategoryPoint, s.TotalGoodBehavedCategoryPoint " & _
                " FROM Score s " & _
                " JOIN Student u ON s.StudentId = u.StudentId " & _
                " WHERE u.ClassId = @ClassId AND s.Grade = @Grade " & _
                " GROUP BY u.StudentId, u.FirstName, u.LastName, u.StudentCode, " & _
                " s.TotalMisconductCategoryPoint, s.TotalGoodBehavedCategoryPoint"

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                        New SqlParameter("@ClassId", nClass), _
                                        New SqlParameter("@Grade", nGrade))
    End Function

    ''' <summary>
    ''' Produces one row per misconduct event paired with each Score row of its student, with the
    ''' base and current misconduct totals. sFilter, appended after the last join, supplies the
    ''' WHERE and any grouping or ordering.
    ''' </summary>
    Public Function GetBadWithFilter(ByVal sFilter As String) As DataSet
        Dim sSQL As String
        sSQL = "SELECT st.StudentId, st.StudentCode, st.FirstName, st.LastName, sc.Grade, sc.TotalMisconductCategoryPointBase, sc.TotalMisconductCategoryPoint " & _
                " FROM MisconductCategoryTransaction b " & _
                " JOIN Student st ON st.StudentId = b.StudentId " & _
                " JOIN Prefix p ON p.PrefixId = st.PrefixId  " & _
                " JOIN Score sc ON sc.StudentId = st.StudentId  " & sFilter


        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    '----------------------------------ใบเตือน 3------------------------------------------------------------------------------------------

    Public Function GetInviteBadByClassAndGrade(ByVal nClass As Integer, ByVal nGrade As Integer) As DataSet
        ' Runs the same statement and parameters as GetBadByClassAndGrade. It returns students of
        ' one class with their Score totals for one grade, with duplicates merged by the GROUP BY.
        Dim sSQL As String
        sSQL = "SELECT u.StudentId, u.FirstName + ' ' + u.LastName AS FullName, " & _
                " u.StudentCode, s.TotalMisconductCategoryPoint, s.TotalGoodBehavedCategoryPoint " & _
                " FROM Score s " & _
                " JOIN Student u ON s.StudentId = u.StudentId " & _
                " WHERE u.ClassId = @ClassId AND s.Grade = @Grade " & _
                " GROUP BY u.StudentId, u.FirstName, u.LastName, u.StudentCode, " & _
                " s.TotalMisconductCategoryPoint, s.TotalGoodBehavedCategoryPoint"

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                        New SqlParameter("@ClassId", nClass), _
                                        New SqlParameter("@Grade", nGrade))
    End Function


    ''' <summary>
    ''' Works like GetBadByClassAndGrade but has no grade condition, so a student with Score rows
    ''' for several grades appears once per distinct pair of totals.
    ''' </summary>
    Public Function GetBadByClass(ByVal nClass As Integer) As DataSet
        Dim sSQL As String
        sSQL = "SELECT u.StudentId, u.FirstName + ' ' + u.LastName AS FullName, " & _
                " u.StudentCode, s.TotalMisconductCategoryPoint, s.TotalGoodBehavedCategoryPoint " & _
                " FROM Score s " & _
                " JOIN Student u ON s.StudentId = u.StudentId " & _
                " WHERE(u.ClassId = @ClassId) " & _
                " GROUP BY u.StudentId, u.FirstName, u.LastName, u.StudentCode, " & _
                " s.TotalMisconductCategoryPoint, s.TotalGoodBehavedCategoryPoint"

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                        New SqlParameter("@ClassId", nClass))
    End Function

    ''' <summary>
    ''' Lists one student's misconduct events by date and category, with TotalResult equal to
    ''' SUM(sc.TotalMisconductCategoryPoint) minus the category's point. The SUM counts the Score
    ''' total once per joined row in the group. One Score row of 30 with a single 5-point event on a
    ''' date gives 25, while two events of that category on one date give 60 - 5 = 55.
    ''' </summary>
    Public Function GetBadScoreByStudentCode(ByVal nStudentCode As Integer) As DataSet
        Dim sSQL As String
        sSQL = "SELECT  b.MisconductCategoryDate As BadDate, st.StudentCode, " & _
                " st.FirstName , st.LastName, " & _
                " cat.MisconductCategoryName As BadName, " & _
                " cat.MisconductCategoryPoint BadPoint, " & _
                " SUM(sc.TotalMisconductCategoryPoint) - MisconductCategoryPoint As TotalResult " & _
                " FROM MisconductCategoryTransaction b " & _
                " JOIN Student st ON st.StudentId = b.StudentId " & _
                " JOIN MisconductCategory cat ON cat.MisconductCategoryId = b.MisconductCategoryId " & _
                " JOIN Score sc ON sc.StudentId = b.StudentId " & _
                " WHERE st.StudentCode = @StudentCode " & _
                " GROUP BY b.MisconductCategoryDate, st.StudentCode, st.FirstName , st.LastName, " & _
                " cat.MisconductCategoryName, " & _
                " cat.MisconductCategoryPoint "

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                         New SqlParameter("@StudentCode", nStudentCode))

    End Function

    ''' <summary>
    ''' Grade 1 reads totals from ScoreJunior and any other grade from ScoreSenior; the two
    ''' statements differ only in that table. nGrade is declared ByRef but only read, so the
    ''' caller's variable keeps its value.
    ''' </summary>
    Public Function GetBadScoreByStudentCodeAndGrade(ByVal nStudentCode As Integer, ByRef nGrade As Integer) As DataSet
        Dim sSQL As String

        If nGrade = 1 Then
            ' TotalResult here is SUM(sc.TotalBadPoint) minus the category point over each
            ' date-and-category group for one grade. For example, a ScoreJunior row of 40 and one
            ' 10-point event give 30. The Class join adds no columns; being inner, it only drops
            ' students whose ClassId has no Class row.
            sSQL = "SELECT  cat.MisconductCategoryId, b.MisconductCategoryDate As BadDate, st.StudentCode, " & _
                   " st.FirstName , st.LastName, " & _
                   " cat.MisconductCategoryName As BadName, " & _
                   " cat.MisconductCategoryPoint BadPoint, " & _
                   " SUM(sc.TotalBadPoint) - MisconductCategoryPoint As TotalResult " & _
                   " FROM MisconductCategoryTransaction b " & _
                   " JOIN Student st ON st.StudentId = b.StudentId " & _
                   " JOIN MisconductCategory cat ON cat.MisconductCategoryId = b.MisconductCategoryId " & _
                   " JOIN Class c ON c.ClassId = st.ClassId " & _
                   " JOIN ScoreJunior sc ON sc.StudentId = b.StudentId " & _
                   " WHERE st.StudentCode = @StudentCode AND sc.Grade = @Grade " & _
                   " GROUP BY cat.MisconductCategoryId, b.MisconductCategoryDate, st.StudentCode, st.FirstName , st.LastName, " & _
                   " cat.MisconductCategoryName, " & _
                   " cat.MisconductCategoryPoint "
            Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                New SqlParameter("@StudentCode", nStudentCode), _
                                New SqlParameter("@Grade", nGrade))
        Else
            ' Any grade other than 1, such as 2 or 3, lands here and reads ScoreSenior with the
            ' same arithmetic.
            sSQL = "SELECT  cat.MisconductCategoryId, b.MisconductCategoryDate As BadDate, st.StudentCode, " & _
                   " st.FirstName , st.LastName, " & _
                   " cat.MisconductCategoryName As BadName, " & _
                   " cat.MisconductCategoryPoint BadPoint, " & _
                   " SUM(sc.TotalBadPoint) - MisconductCategoryPoint As TotalResult " & _
                   " FROM MisconductCategoryTransaction b " & _
                   " JOIN Student st ON st.StudentId = b.StudentId " & _
                   " JOIN MisconductCategory cat ON cat.MisconductCategoryId = b.MisconductCategoryId " & _
                   " JOIN Class c ON c.ClassId = st.ClassId " & _
                   " JOIN ScoreSenior sc ON sc.StudentId = b.StudentId " & _
                   " WHERE st.StudentCode = @StudentCode AND sc.Grade = @Grade " & _
                   " GROUP BY cat.MisconductCategoryId, b.MisconductCategoryDate, st.StudentCode, st.FirstName , st.LastName, " & _
                   " cat.MisconductCategoryName, " & _
                   " cat.MisconductCategoryPoint "
            Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                New SqlParameter("@StudentCode", nStudentCode), _
                                New SqlParameter("@Grade", nGrade))
        End If


    End Function

    '----------------------------------ผู้ประพฤติดี------------------------------------------------------------------------------
    Public Function GetGoodByClassAndGrade(ByVal nClass As Integer, ByVal nGrade As Integer) As DataSet
        ' Uses the same statement and parameters as GetBadByClassAndGrade, returning both totals
        ' for students of one class and grade.
        Dim sSQL As String
        sSQL = "SELECT u.StudentId, u.FirstName + ' ' + u.LastName AS FullName, " & _
                " u.StudentCode, s.TotalMisconductCategoryPoint, s.TotalGoodBehavedCategoryPoint " & _
                " FROM Score s " & _
                " JOIN Student u ON s.StudentId = u.StudentId " & _
                " WHERE u.ClassId = @ClassId AND s.Grade = @Grade " & _
                " GROUP BY u.StudentId, u.FirstName, u.LastName, u.StudentCode, " & _
                " s.TotalMisconductCategoryPoint, s.TotalGoodBehavedCategoryPoint"

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                        New SqlParameter("@ClassId", nClass), _
                                        New SqlParameter("@Grade", nGrade))
    End Function
    '----------------------------------------------------------------------------

    Public Function GetGoodByClass(ByVal nClass As Integer) As DataSet
        ' Uses the same statement as GetBadByClass: every grade's Score totals for the class, one
        ' row per distinct pair.
        Dim sSQL As String
        sSQL = "SELECT u.StudentId, u.FirstName + ' ' + u.LastName AS FullName, " & _
                " u.StudentCode, s.TotalMisconductCategoryPoint, s.TotalGoodBehavedCategoryPoint " & _
                " FROM Score s " & _
                " JOIN Student u ON s.StudentId = u.StudentId " & _
                " WHERE(u.ClassId = @ClassId) " & _
                " GROUP BY u.StudentId, u.FirstName, u.LastName, u.StudentCode, " & _
                " s.TotalMisconductCategoryPoint, s.TotalGoodBehavedCategoryPoint"

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                        New SqlParameter("@ClassId", nClass))
    End Function

    ''' <summary>
    ''' Lists one student's good-behaviour events by date and category with their point values. The
    ''' Score join adds no columns; as an inner join it drops a student without a Score row. The
    ''' GROUP BY over every column folds the repeats the join creates into one row.
    ''' </summary>
    Public Function GetGoodScoreByStudentCode(ByVal nStudentCode As Integer) As DataSet
        Dim sSQL As String
        sSQL = "SELECT  b.GoodBehavedCategoryDate As GoodDate, " & _
                " st.StudentCode, " & _
                " st.FirstName, st.LastName, " & _
                " cat.GoodBehavedCategoryName As GoodName, " & _
                " cat.GoodBehavedCategoryPoint As GoodPoint " & _
                " FROM GoodBehavedCategoryTransaction b " & _
                " JOIN Student st ON st.StudentId = b.StudentId " & _
                " JOIN GoodBehavedCategory cat ON cat.GoodBehavedCategoryId = b.GoodBehavedCategoryId " & _
                " JOIN Score sc ON sc.StudentId = b.StudentId " & _
                " WHERE st.StudentCode = @StudentCode " & _
                " GROUP BY b.GoodBehavedCategoryDate, st.StudentCode, st.FirstName , st.LastName, " & _
                " cat.GoodBehavedCategoryName, " & _
                " cat.GoodBehavedCategoryPoint"

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                         New SqlParameter("@StudentCode", nStudentCode))
    End Function

    ''' <summary>
    ''' Grade 1 takes the ScoreJunior statement and any other grade the ScoreSenior one. The score
    ''' join adds no columns but restricts the result to students holding a score row for that
    ''' grade. nGrade is ByRef yet only read.
    ''' </summary>
    Public Function GetGoodScoreByStudentCodeAndGrade(ByVal nStudentCode As Integer, ByRef nGrade As Integer) As DataSet
        Dim sSQL As String
        If nGrade = 1 Then
            sSQL = "SELECT  b.GoodBehavedCategoryDate As GoodDate, " & _
                    " st.StudentCode, " & _
                    " st.FirstName, st.LastName, " & _
                    " cat.GoodBehavedCategoryName As GoodName, " & _
                    " cat.GoodBehavedCategoryPoint As GoodPoint " & _
                    " FROM GoodBehavedCategoryTransaction b " & _
                    " JOIN Student st ON st.StudentId = b.StudentId " & _
                    " JOIN GoodBehavedCategory cat ON cat.GoodBehavedCategoryId = b.GoodBehavedCategoryId " & _
                    " JOIN Class c ON c.ClassId = st.ClassId " & _
                    " JOIN ScoreJunior sc ON sc.StudentId = b.StudentId " & _
                    " WHERE st.StudentCode = @StudentCode AND sc.Grade = @Grade " & _
                    " GROUP BY b.GoodBehavedCategoryDate, st.StudentCode, st.FirstName , st.LastName, " & _
                    " cat.GoodBehavedCategoryName, " & _
                    " cat.GoodBehavedCategoryPoint"

            Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                    New SqlParameter("@StudentCode", nStudentCode), _
                                    New SqlParameter("@Grade", nGrade))
        Else
            ' Grades other than 1 read ScoreSenior; the rest of the statement matches the junior
            ' branch.
            sSQL = "SELECT  b.GoodBehavedCategoryDate As GoodDate, " & _
                    " st.StudentCode, " & _
                    " st.FirstName, st.LastName, " & _
                    " cat.GoodBehavedCategoryName As GoodName, " & _
                    " cat.GoodBehavedCategoryPoint As GoodPoint " & _
                    " FROM GoodBehavedCategoryTransaction b " & _
                    " JOIN Student st ON st.StudentId = b.StudentId " & _
                    " JOIN GoodBehavedCategory cat ON cat.GoodBehavedCategoryId = b.GoodBehavedCategoryId " & _
                    " JOIN Class c ON c.ClassId = st.ClassId " & _
                    " JOIN ScoreSenior sc ON sc.StudentId = b.StudentId " & _
                    " WHERE st.StudentCode = @StudentCode AND sc.Grade = @Grade " & _
                    " GROUP BY b.GoodBehavedCategoryDate, st.StudentCode, st.FirstName , st.LastName, " & _
                    " cat.GoodBehavedCategoryName, " & _
                    " cat.GoodBehavedCategoryPoint"

            Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                    New SqlParameter("@StudentCode", nStudentCode), _
                                    New SqlParameter("@Grade", nGrade))
        End If
    End Function


    ''' <summary>
    ''' Lists each good-behaviour event of one student with prefix, category, date, point, the Score
    ''' total and the user name that recorded it. All joins are inner, so an event whose recording
    ''' user no longer exists is dropped. Each event repeats once per Score row of the student.
    ''' </summary>
    Public Function GetGoodByStudentId(ByVal nStudentId As Integer) As DataSet
        Dim sSQL As String
        sSQL = "SELECT Student.StudentId, Prefix.PrefixName, Student.FirstName, Student.LastName, GoodBehavedCategory.GoodBehavedCategoryName, " & _
                " GoodBehavedCategoryTransaction.GoodBehavedCategoryDate, GoodBehavedCategory.GoodBehavedCategoryPoint, TotalGoodBehavedCategoryPoint, Users.UserName " & _
                " FROM Student " & _
                " JOIN Prefix ON Prefix.PrefixId = Student.PrefixId" & _
                " JOIN GoodBehavedCategoryTransaction ON GoodBehavedCategoryTransaction.StudentId = Student.StudentId " & _
                " JOIN GoodBehavedCategory ON GoodBehavedCategory.GoodBehavedCategoryId = GoodBehavedCategoryTransaction.GoodBehavedCategoryId " & _
                " JOIN Users ON Users.UserId = GoodBehavedCategoryTransaction.UserId " & _
                " JOIN Score ON Score.StudentId = Student.StudentId " & _
                " WHERE Student.StudentId = @StudentId "


        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                         New SqlParameter("@StudentId", nStudentId))
    End Function

    ''' <summary>
    ''' ExecuteScalar yields PrinterValue from the first row with this name, or Nothing when no row
    ''' has it. That result goes to DataManager.ConvertToString with "" as the second argument. A
    ''' Nothing name is sent as an empty string.
    ''' </summary>
    Public Function GetPrinterByName(ByVal sPrinterName As String) As String
        Dim sSQL As String

        sSQL = "SELECT PrinterValue FROM Printers WHERE PrinterName = @PrinterName "

        Return DataManager.ConvertToString(SqlHelper.ExecuteScalar(ConnectionString, CommandType.Text, sSQL, _
                                                                   New SqlParameter("@PrinterName", If(sPrinterName, ""))), "")
    End Function

    ''' <summary>
    ''' One batch updates the value when a row with the name already exists and inserts a row
    ''' otherwise. When the name is new, two saves leave one row holding the second value. Returns
    ''' the rows affected by whichever branch ran, for example 1 for a new name.
    ''' </summary>
    Public Function SavePrinter(ByVal sPrinterName As String, ByVal sPrinterValue As String) As Integer
        Dim sSQL As String
        sSQL = "IF (SELECT COUNT(PrinterId) FROM Printers WHERE PrinterName = @PrinterName) > 0 " & _
               "UPDATE Printers SET PrinterValue = @PrinterValue Where PrinterName = @PrinterName " & _
               "ELSE INSERT INTO Printers (PrinterName, PrinterValue) " & _
               "VALUES (@PrinterName, @PrinterValue)"

        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, sSQL, _
                             New SqlParameter("@PrinterName", sPrinterName), _
                             New SqlParameter("@PrinterValue", sPrinterValue))
    End Function

    ''' <summary>
    ''' Returns every province row, unordered.
    ''' </summary>
    Public Function GetProvince() As DataSet
        Dim sSQL As String
        sSQL = "Select * From province"

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    ''' <summary>
    ''' Returns a Province from the first matching row, or Nothing when the id is unknown.
    ''' </summary>
    Public Function GetProvinceById(ByVal nProvinceId As Integer) As Province
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM Province " & _
               "WHERE ProvinceId = @ProvinceId"


        Dim ds As DataSet
        ds = SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                      New SqlParameter("@ProvinceId", nProvinceId))

        If ds.Tables(0).Rows.Count > 0 Then
            Return New Province(ds.Tables(0).Rows(0))
        Else
            Return Nothing
        End If
    End Function

    Public Function GetAmphurById(ByVal nAmphurId As Integer) As Amphur
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM Amphur " & _
               "WHERE AMPHUR_ID = @AmphurId"


        Dim ds As DataSet
        ds = SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                      New SqlParameter("@AmphurId", nAmphurId))

        If ds.Tables(0).Rows.Count > 0 Then
            Return New Amphur(ds.Tables(0).Rows(0))
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Returns every Amphur row, unordered.
    ''' </summary>
    Public Function GetAmphur() As DataSet
        Dim sSQL As String
        sSQL = " Select * From Amphur "

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    ''' <summary>
    ''' Returns the Amphur rows of one province, matched on PROVINCE_ID. Together with
    ''' GetDistrictByAmphurId it gives a two-step narrowing from province to Amphur to District.
    ''' </summary>
    Public Function GetAmphurByProvinceId(ByVal nProvinceId As Integer) As DataSet
        Dim sSQL As String
        sSQL = " Select * From Amphur WHERE PROVINCE_ID = @ProvinceId "

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                        New SqlParameter("@ProvinceId", nProvinceId))
    End Function

    ''' <summary>
    ''' Returns a District from the first row with this DistrictId, or Nothing.
    ''' </summary>
    Public Function GetDistrictById(ByVal nDistrictId As Integer) As District
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM District " & _
               "WHERE DistrictId = @DistrictId"


        Dim ds As DataSet
        ds = SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                      New SqlParameter("@DistrictId", nDistrictId))

        If ds.Tables(0).Rows.Count > 0 Then
            Return New District(ds.Tables(0).Rows(0))
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Returns every District row, unordered.
    ''' </summary>
    Public Function GetDistrict() As DataSet
        Dim sSQL As String
        sSQL = " Select * From District "

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    ''' <summary>
    ''' Returns the District rows belonging to one Amphur, matched on amphur_ID.
    ''' </summary>
    Public Function GetDistrictByAmphurId(ByVal nAmphurId As Integer) As DataSet
        Dim sSQL As String
        sSQL = " Select * From District WHERE amphur_ID = @AmphurId "

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                        New SqlParameter("@AmphurId", nAmphurId))
    End Function

    '-------------------------------------------------Award---------------------
    Public Function GetAwardDs() As DataSet
        ' Returns all awards ordered by AwardId.
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM Award " & _
               "ORDER BY AwardId"

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    Public Function GetAwardOnlyStudentDs() As DataSet
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM Award " & _
               "ORDER BY AwardId"

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function


    ''' <summary>
    ''' Returns an Award from the first matching row, or Nothing when the id is unknown.
    ''' </summary>
    Public Function GetAwardByAwardId(ByVal nAwardId As Integer) As Award
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM Award " & _
               "WHERE AwardId = @AwardId"

        Dim ds As DataSet
        ds = SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                     New SqlParameter("@AwardId", nAwardId))

        If ds.Tables(0).Rows.Count > 0 Then
            Return New Award(ds.Tables(0).Rows(0))
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Picks the award whose inclusive AwardScoreFrom to AwardScoreTo range contains the point.
    ''' With ranges 0-49 and 50-100, a point of 50 matches only the second and 49 only the first. A
    ''' point outside every range returns Nothing, and if ranges overlap, the first row SQL Server
    ''' returns wins.
    ''' </summary>
    Public Function FindAwardByPoint(ByVal nAwardPoint As Integer) As Award
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM Award " & _
               "WHERE AwardScoreFrom <= @AwardPoint AND AwardScoreTo >= @AwardPoint"

        Dim ds As DataSet
        ds = SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                     New SqlParameter("@AwardPoint", nAwardPoint))

        If ds.Tables(0).Rows.Count > 0 Then
            Return New Award(ds.Tables(0).Rows(0))
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' True when any award already has this exact name. Nothing is searched as an empty string.
    ''' </summary>
    Public Function IsExistAwardName(ByVal sAwardName As String) As Boolean
        Dim sSQL As String
        sSQL = "SELECT COUNT(AwardName) FROM Award WHERE AwardName=@AwardName"

        Return DataManager.ConvertToInteger(SqlHelper.ExecuteScalar(ConnectionString, CommandType.Text, sSQL, _
                                                                    New SqlParameter("@AwardName", If(sAwardName, "")))) > 0
    End Function

    ''' <summary>
    ''' The default lists every award by name. A non-empty filter is appended straight after 'Award'
    ''' and replaces that order.
    ''' </summary>
    Public Function SearchAwardName(ByVal sFilter As String) As DataSet
        Dim sSQL As String
        sSQL = "SELECT * FROM Award ORDER BY AwardName"
        If sFilter <> "" Then
            sSQL = "SELECT * FROM Award" & sFilter
        End If

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    '-------------------------------------------------Penalty---------------------
    Public Function AddPenalty(ByVal pObj As Penalty) As Integer
        Dim sSQL As String
        sSQL = "INSERT INTO Penalty " & _
               "(PenaltyName, PenaltyScore) " & _
               "VALUES (@PenaltyName, @PenaltyScore) " & _
               "SELECT @@Identity"

        Return CInt(SqlHelper.ExecuteScalar(ConnectionString, CommandType.Text, sSQL, _
                                             New SqlParameter("@PenaltyName", pObj.PenaltyName), _
                                             New SqlParameter("@PenaltyScore", pObj.PenaltyScoreTo)))
    End Function

    Public Function UpdatePenalty(ByVal pObj As Penalty) As Integer
        Dim sSQL As String
        sSQL = "UPDATE Penalty SET " & _
               "[PenaltyName] = @PenaltyName, " & _
               " [PenaltyScore] = @PenaltyScore WHERE PenaltyId = @PenaltyId "

        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, sSQL, _
                                         New SqlParameter("@PenaltyId", pObj.PenaltyId), _
                                         New SqlParameter("@PenaltyName", pObj.PenaltyName), _
                                         New SqlParameter("@PenaltyScore", pObj.PenaltyScoreTo))
    End Function


    ''' <summary>
    ''' Deletes the penalty by id and returns the rows removed.
    ''' </summary>
    Public Function DeletePenaltyByPenaltyId(ByVal nPenaltyId As Integer) As Integer
        Dim sSQL As String
        sSQL = "DELETE Penalty " & _
               "WHERE PenaltyId = @PenaltyId"

        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, sSQL, _
                                         New SqlParameter("@PenaltyId", nPenaltyId))
    End Function

    ''' <summary>
    ''' Returns all penalties ordered by PenaltyId.
    ''' </summary>
    Public Function GetPenaltyDs() As DataSet
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM Penalty " & _
               "ORDER BY PenaltyId"

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function

    Public Function GetPenaltyOnlyStudentDs() As DataSet
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM Penalty " & _
               "ORDER BY PenaltyId"

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function


    ''' <summary>
    ''' Returns a Penalty from the first matching row, or Nothing when the id is unknown.
    ''' </summary>
    Public Function GetPenaltyByPenaltyId(ByVal nPenaltyId As Integer) As Penalty
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM Penalty " & _
               "WHERE PenaltyId = @PenaltyId"


        Dim ds As DataSet
        ds = SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                      New SqlParameter("@PenaltyId", nPenaltyId))

        If ds.Tables(0).Rows.Count > 0 Then
            Return New Penalty(ds.Tables(0).Rows(0))
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Finds the penalty whose inclusive PenaltyScoreFrom to PenaltyScoreTo range holds the point.
    ''' For example, ranges 1-10 and 11-20 put 10 in the first and 11 in the second. Returns Nothing
    ''' when no range covers the point, and the first returned row when several do.
    ''' </summary>
    Public Function FindPenaltyByPoint(ByVal nPenaltyPoint As Integer) As Penalty
        Dim sSQL As String
        sSQL = "SELECT * " & _
               "FROM Penalty " & _
               "WHERE PenaltyScoreFrom <= @PenaltyPoint AND PenaltyScoreTo >= @PenaltyPoint"


        Dim ds As DataSet
        ds = SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                      New SqlParameter("@PenaltyPoint", nPenaltyPoint))

        If ds.Tables(0).Rows.Count > 0 Then
            Return New Penalty(ds.Tables(0).Rows(0))
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' True when any penalty already has this exact name. Nothing is searched as an empty string.
    ''' </summary>
    Public Function IsExistPenaltyName(ByVal sPenaltyName As String) As Boolean
        Dim sSQL As String
        sSQL = "SELECT COUNT(PenaltyName) FROM Penalty WHERE PenaltyName=@PenaltyName"

        Return DataManager.ConvertToInteger(SqlHelper.ExecuteScalar(ConnectionString, CommandType.Text, sSQL, _
                                                                    New SqlParameter("@PenaltyName", If(sPenaltyName, "")))) > 0
    End Function

    ''' <summary>
    ''' The default lists every penalty by name. A non-empty filter is appended straight after
    ''' 'Penalty' and must begin with a space.
    ''' </summary>
    Public Function SearchPenaltyName(ByVal sFilter As String) As DataSet
        Dim sSQL As String
        sSQL = "SELECT * FROM Penalty ORDER BY PenaltyName"
        If sFilter <> "" Then
            sSQL = "SELECT * FROM Penalty" & sFilter
        End If

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL)
    End Function


    '---------------------------------------------Report---------------------------------
    Public Function GetReportByGraph(ByVal tFromDate As Date, ByVal tToDate As Date) As DataSet
        ' Counts events per misconduct category whose date falls within the inclusive range and
        ' keeps the ten most frequent, highest count first. TOP 10 without WITH TIES cuts
        ' categories tied at tenth place arbitrarily. Categories with no event in the range do not
        ' appear at all.
        Dim sSQL As String
        sSQL = "SELECT TOP 10 " & _
                " MisconductCategoryTransaction.MisconductCategoryId, " & _
                " MisconductCategoryName AS BadName, " & _
                " COUNT(MisconductCategoryTransaction.MisconductCategoryId) AS TotalStudent " & _
                " FROM MisconductCategoryTransaction " & _
                " JOIN MisconductCategory ON MisconductCategory.MisconductCategoryId = MisconductCategoryTransaction.MisconductCategoryId " & _
                " WHERE MisconductCategoryTransaction.MisconductCategoryDate BETWEEN @FromDate AND @ToDate" & _
                " GROUP BY MisconductCategoryTransaction.MisconductCategoryId, MisconductCategoryName" & _
                " ORDER BY TotalStudent DESC"



        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                        New SqlParameter("@FromDate", tFromDate), _
                                         New SqlParameter("@ToDate", tToDate))
    End Function


    ''' <summary>
    ''' Returns per-category event counts for a whole year, covering every category with at least
    ''' one event, ordered by point value. TotalStudent counts event rows through
    ''' COUNT(b.StudentId), so a student recorded twice for the same category counts twice.
    ''' </summary>
    Public Function GetReportByGraph2(ByVal nYear As Integer) As DataSet
        ' The bounds are text built from the year, not Date values: they run from midnight at the
        ' start of January to 23:59:59 at the end of December. They go in as string parameters,
        ' and SQL Server converts them when comparing with MisconductCategoryDate.
        Dim sFromDate As String = nYear & "-01-01 00:00:00"
        Dim sSQL As String
        Dim sToDate As String = nYear & "-12-31 23:59:59"
        sSQL = "SELECT  cat.MisconductCategoryId, " & _
                " cat.MisconductCategoryName AS BadName, " & _
                " cat.MisconductCategoryPoint, " & _
                " COUNT(b.StudentId) AS TotalStudent " & _
                " FROM MisconductCategory cat " & _
                " JOIN MisconductCategoryTransaction b ON b.MisconductCategoryId = cat.MisconductCategoryId " & _
                " WHERE b.MisconductCategoryDate BETWEEN @FromDate AND @ToDate " & _
                " GROUP BY cat.MisconductCategoryId, cat.MisconductCategoryName, " & _
                " cat.MisconductCategoryPoint  ORDER BY cat.MisconductCategoryPoint"


        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                        New SqlParameter("@FromDate", sFromDate), _
                                        New SqlParameter("@ToDate", sToDate))
    End Function

    ''' <summary>
    ''' Inserts an appointment with its year, grade, date, time, student, remark, status and type,
    ''' and returns the new AppId. The status set here decides visibility: the search methods list
    ''' only AppStatus 0, and IsExistAppointment counts only AppStatus 1.
    ''' </summary>
    Public Function InsertAppointment(ByVal pObj As Appointment) As Integer
        Dim sSQL As String
        sSQL = "INSERT INTO Appointment " & _
               "(  [Year], " & _
               "[Grade], " & _
               "[AppDate], " & _
               "[AppTime], " & _
               "[StudentId], " & _
               "[Remark], " & _
               "[AppStatus], " & _
               "[AppType]) " & _
               "VALUES " & _
               " (@Year, @Grade, @AppDate, @AppTime, @StudentId, @Remark, @AppStatus, @AppType) " & _
               "SELECT @@Identity"

        ' pObj.AppointmentDate and pObj.AppointmentTime fill the AppDate and AppTime columns; CInt
        ' converts the Decimal identity.
        Return CInt(SqlHelper.ExecuteScalar(ConnectionString, CommandType.Text, sSQL, _
                                            New SqlParameter("@Year", pObj.Year), _
                                            New SqlParameter("@Grade", pObj.Grade), _
                                            New SqlParameter("@AppDate", pObj.AppointmentDate), _
                                            New SqlParameter("@AppTime", pObj.AppointmentTime), _
                                            New SqlParameter("@StudentId", pObj.StudentId), _
                                            New SqlParameter("@Remark", pObj.Remark), _
                                            New SqlParameter("@AppStatus", pObj.AppStatus), _
                                            New SqlParameter("@AppType", pObj.AppType)))

    End Function


    ''' <summary>
    ''' True when the student already has an appointment of this type for the year and grade whose
    ''' AppStatus is 1, the value UpdateAppointmentCome writes. The four Integers are formatted into
    ''' the SQL text as digits with an optional minus sign. For example, 1, 2, 3, 4 give 'Year = 1
    ''' AND Grade = 2 AND AppType = 3 AND StudentId = 4'.
    ''' </summary>
    Public Function IsExistAppointment(ByVal nYear As Integer, ByVal nGrade As Integer, ByVal nAppType As Integer, ByVal nStudentId As Integer) As Boolean
        Dim sSQL As String
        sSQL = String.Format("SELECT COUNT(AppId) FROM Appointment WHERE Year = {0} AND Grade = {1} AND AppType = {2} AND StudentId = {3} AND AppStatus = 1", nYear, nGrade, nAppType, nStudentId)

        Return DataManager.ConvertToInteger(SqlHelper.ExecuteScalar(ConnectionString, CommandType.Text, sSQL)) > 0

    End Function

    ''' <summary>
    ''' Returns appointments still at AppStatus 0 for one year and grade whose AppDate lies between
    ''' the two bounds, both ends included, joined to the student's row. Appointments with status 1
    ''' or 2 are left out.
    ''' </summary>
    Public Function SearchAppointment(ByVal tFromDate As Date, ByVal tToDate As Date, ByVal nYear As Integer, ByVal nGrade As Integer) As DataSet
        Dim sSQL As String
        sSQL = "SELECT * FROM Appointment " & _
               " JOIN Student ON Student.StudentId = Appointment.StudentId " & _
               " WHERE AppStatus = 0 AND Appointment.Year = @Year AND Appointment.Grade = @Grade AND AppDate BETWEEN @FromDate AND @ToDate"

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                        New SqlParameter("@Year", nYear), _
                                        New SqlParameter("@Grade", nGrade), _
                                        New SqlParameter("@FromDate", tFromDate), _
                                        New SqlParameter("@ToDate", tToDate))
    End Function

    ''' <summary>
    ''' Works like SearchAppointment without the grade condition, so pending appointments of every
    ''' grade in the year come back.
    ''' </summary>
    Public Function SearchAppointment2(ByVal tFromDate As Date, ByVal tToDate As Date, ByVal nYear As Integer) As DataSet
        Dim sSQL As String
        sSQL = "SELECT * FROM Appointment " & _
               " JOIN Student ON Student.StudentId = Appointment.StudentId " & _
               " WHERE AppStatus = 0 AND Appointment.Year = @Year AND AppDate BETWEEN @FromDate AND @ToDate"

        Return SqlHelper.ExecuteDataset(ConnectionString, CommandType.Text, sSQL, _
                                        New SqlParameter("@Year", nYear), _
                                        New SqlParameter("@FromDate", tFromDate), _
                                        New SqlParameter("@ToDate", tToDate))
    End Function

    ''' <summary>
    ''' Sets AppStatus to 1, which removes the appointment from both searches and makes
    ''' IsExistAppointment count it. Returns the rows changed, 0 for an unknown id.
    ''' </summary>
    Public Function UpdateAppointmentCome(ByVal nAppId As Integer) As Integer
        Dim sSQL As String
        sSQL = "UPDATE Appointment SET " & _
               "[AppStatus] = @AppStatus " & _
               "WHERE AppId = @AppId "

        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, sSQL, _
                                         New SqlParameter("@AppId", nAppId), _
                                         New SqlParameter("@AppStatus", 1))
    End Function


    ''' <summary>
    ''' Sets AppStatus to 2. The appointment leaves both searches but, unlike status 1, is not
    ''' counted by IsExistAppointment.
    ''' </summary>
    Public Function UpdateAppointmentNotCome(ByVal nAppId As Integer) As Integer
        Dim sSQL As String
        sSQL = "UPDATE Appointment SET " & _
               "[AppStatus] = @AppStatus " & _
               "WHERE AppId = @AppId "

        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, sSQL, _
                                         New SqlParameter("@AppId", nAppId), _
                                         New SqlParameter("@AppStatus", 2))
    End Function

    ''' <summary>
    ''' Removes the appointment with this AppId whatever its AppStatus and returns the rows removed.
    ''' </summary>
    Public Function DeleteAppointmentNotComeById(ByVal nAppId As Integer) As Integer
        Dim sSQL As String
        sSQL = "DELETE Appointment " & _
               "WHERE AppId = @AppId"

        Return SqlHelper.ExecuteNonQuery(ConnectionString, CommandType.Text, sSQL, _
                                         New SqlParameter("@AppId", nAppId))
    End Function

End Class
