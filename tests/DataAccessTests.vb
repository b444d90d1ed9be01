''' <summary>
''' Exercises DataAccess directly on the TestDatabase base, with no screens: login lookup, insert
''' ids, deletes, a dropdown join, a yearly count, a null date, and round trips of every user and
''' parent field. The ids each test expects follow from its own inserts.
''' </summary>
Public Class DataAccessTests
    Inherits TestDatabase

    <Fact>
    Public Sub SeedUserAuthenticatesAndWrongPasswordDoesNot()
        ' The seeded admin/admin account comes back as a User. A wrong password and an empty name
        ' and password both yield Nothing rather than an exception.
        Dim pUser As User = DataAccess.Authenticate("admin", "admin")
        Assert.NotNull(pUser)
        Assert.Equal("admin", pUser.UserName)
        Assert.Null(DataAccess.Authenticate("admin", "wrong"))
        Assert.Null(DataAccess.Authenticate("", ""))
    End Sub

    <Fact>
    Public Sub AddReturnsTheNewIdAndDeleteRemovesOneRow()
        Dim pClass As New ClassStudent With {.ClassName = "ม.1/1", .Grade = 1}
        Dim nFirst As Integer = DataAccess.AddClass(pClass)
        Dim nSecond As Integer = DataAccess.AddClass(New ClassStudent With {.ClassName = "ม.4/1", .Grade = 2})
        ' Ids are handed out one after another, so the second insert returns the first id plus
        ' one.
        Assert.Equal(nFirst + 1, nSecond)
        Dim pRead As ClassStudent = DataAccess.GetClassByClassId(nFirst)
        Assert.Equal("ม.1/1", pRead.ClassName)
        Assert.Equal(1, pRead.Grade)

        ' DeleteClassByClassId returns how many rows it removed: 1 the first time and 0 once the
        ' id is gone. The other class stays readable.
        Assert.Equal(1, DataAccess.DeleteClassByClassId(nFirst))
        Assert.Null(DataAccess.GetClassByClassId(nFirst))
        Assert.Equal(0, DataAccess.DeleteClassByClassId(nFirst))
        Assert.NotNull(DataAccess.GetClassByClassId(nSecond))
    End Sub

    <Fact>
    Public Sub TeacherDropdownJoinsFirstAndLastName()
        DataAccess.AddTeacher(New Teacher With {.FirstName = "สมชาย", .LastName = "ใจดี", .Address = "", .ContactNumber = "",
                                                .PrefixId = 3, .ProvinceId = 1, .AmphurId = 1, .DistrictId = 1})
        ' With one teacher inserted, row 0 is that teacher, and TeacherFullName joins the two
        ' names with a single space.
        Dim pRow As DataRow = DataAccess.GetTeacherDropdownDs().Tables(0).Rows(0)
        Assert.Equal("สมชาย ใจดี", pRow("TeacherFullName"))
    End Sub

    <Fact>
    Public Sub YearlyOffenceCountsCoverOnlyThatYear()
        Dim nLate As Integer = DataAccess.AddMisconductCategory(New MisconductCategory With {.MisconductCategoryName = "มาสาย", .MisconductCategoryPoint = 5})
        ' Only the second and third dates fall in 2026; the others lie hours away on either side
        ' of the year change. Every row carries the same year text, so the expected 2 comes from
        ' the dates alone.
        For Each tDay As Date In {New Date(2025, 12, 31, 16, 0, 0), New Date(2026, 1, 1), New Date(2026, 12, 31, 8, 0, 0), New Date(2027, 1, 1)}
            DataAccess.AddMisconductCategoryTransaction(New MisconductCategoryTransaction With {.MisconductCategoryId = nLate, .UserId = 1,
                .MisconductCategoryDate = tDay, .MisconductCategoryYear = "2569", .MisconductCategoryTerm = "1", .StudentId = 1})
        Next
        Assert.Equal(2, CInt(DataAccess.GetReportByGraph2(2026).Tables(0).Rows(0)("TotalStudent")))
    End Sub

    <Fact>
    Public Sub AppointmentRowWithoutADateReadsAsNoDate()
        ' Columns added without a type hold text, and AppDate gets DBNull, which Appointment turns
        ' into Date.MinValue instead of failing.
        Dim pTable As New DataTable
        For Each sColumn As String In {"AppId", "PatientId", "Remark", "AppDate", "AppTime", "AppStatus", "AppType", "Year", "Grade"}
            pTable.Columns.Add(sColumn)
        Next
        Dim pRow As DataRow = pTable.Rows.Add(1, 2, "", DBNull.Value, "09 : 30", 0, 1, 2569, 1)
        Assert.Equal(Date.MinValue, New Appointment(pRow).AppointmentDate)
    End Sub

    <Fact>
    Public Sub AddUserAndAddParentStoreEveryValueAndParentSearchFindsIt()
        Dim nUserId As Integer = DataAccess.AddUser(New User With {.PrefixId = 4, .FirstName = "มาลี", .LastName = "ศรีสุข",
                                                                  .IdCard = "3100000000002", .UserName = "malee", .Password = "secret"})
        Dim pUser As User = DataAccess.GetUserByUserId(nUserId)
        ' The ids are compared as text within the same array, so one Equal covers every stored
        ' field in order.
        Assert.Equal(New String() {"4", "มาลี", "ศรีสุข", "3100000000002", "malee", "secret"},
                     New String() {pUser.PrefixId, pUser.FirstName, pUser.LastName, pUser.IdCard, pUser.UserName, pUser.Password})

        Dim nParentId As Integer = DataAccess.AddParent(New Parent With {.IdCard = "3100000000003", .PrefixId = 3, .FirstName = "สมศักดิ์",
            .LastName = "รักเรียน", .Sex = "ชาย", .Address = "1 ถนนราชดำเนิน", .Zipcode = "10200", .Phone = "0812345678",
            .Job = "ค้าขาย", .Location = "ตลาด", .ProvinceId = 1, .AmphurId = 2, .DistrictId = 3})
        Dim pParent As Parent = DataAccess.GetParentByParentId(nParentId)
        Assert.Equal(New String() {"3100000000003", "3", "สมศักดิ์", "รักเรียน", "ชาย", "1 ถนนราชดำเนิน", "10200", "0812345678", "ค้าขาย", "ตลาด", "1", "2", "3"},
                     New String() {pParent.IdCard, pParent.PrefixId, pParent.FirstName, pParent.LastName, pParent.Sex, pParent.Address,
                                   pParent.Zipcode, pParent.Phone, pParent.Job, pParent.Location, pParent.ProvinceId, pParent.AmphurId, pParent.DistrictId})

        ' The filter FrmManageFamily builds for a search by name.
        Dim ds As DataSet = DataAccess.SearchParent(" WHERE FirstName LIKE N'%ศักดิ์%' ORDER BY ParentId")
        ' The N prefix keeps the Thai pattern Unicode. Only the new parent's first name contains
        ' it.
        Assert.Equal(1, ds.Tables(0).Rows.Count)
        Assert.Equal(nParentId, CInt(ds.Tables(0).Rows(0)("ParentId")))
    End Sub

End Class
