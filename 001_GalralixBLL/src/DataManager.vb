''' <summary>
''' Shared helpers turn loosely typed values, such as DataRow fields read as Object or strings typed
''' by users, into Decimal, Single, Integer, String, Date or Boolean. Each overload substitutes a
''' default, either the caller's or a fixed one, for DBNull or Nothing input, for a failed
''' conversion, or for both. The helpers keep no state, so they can be called in any order.
''' </summary>
Public Class DataManager
    Public Shared Function ParseDecimal(ByVal sValue As String, ByVal defaultValue As Decimal) As Decimal
        ' Text that is not numeric has the current culture's currency symbol and "%" removed
        ' before parsing, so "12.5%" parses to 12.5.
        If Not IsNumeric(sValue) Then
            sValue = sValue.Replace(Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.CurrencySymbol, "")
            sValue = sValue.Replace("%", "")
        End If
        Try
            ' Parsing uses the current culture, and any text that still fails to parse returns the
            ' default.
            Return Decimal.Parse(sValue)
        Catch ex As Exception
            Return defaultValue
        End Try

    End Function
    Public Shared Function ConvertToFloat(ByVal obj As Object, ByVal defaultValue As Single) As Single
        Try
            If Convert.IsDBNull(obj) OrElse obj Is Nothing Then Return defaultValue
            ' The Double result is narrowed to Single on return, so digits beyond Single precision
            ' are lost.
            Return Convert.ToDouble(obj)
        Catch
            Return defaultValue
        End Try

    End Function
    Public Shared Function ConvertToInteger(ByVal obj As Object) As Integer
        ' When no default is given, -1 is used, which differs from the 0 that
        ' ConvertToDecimal(obj) uses.
        Return ConvertToInteger(obj, -1)
    End Function
    Public Shared Function ConvertToInteger(ByVal obj As Object, ByVal defaultValue As Integer) As Integer
        Try
            If Convert.IsDBNull(obj) OrElse obj Is Nothing Then Return defaultValue
            ' Convert.ToInt32 rounds fractions to the nearest even integer, so 2.5 gives 2 and 3.5
            ' gives 4. Values outside the Integer range throw, so the default is returned.
            Return Convert.ToInt32(obj)
        Catch
            Return defaultValue
        End Try
    End Function
    Public Shared Function ConvertToDecimal(ByVal obj As Object, ByVal defaultValue As Decimal) As Decimal
        Try
            If Convert.IsDBNull(obj) OrElse obj Is Nothing Then Return defaultValue
            Return Convert.ToDecimal(obj)
        Catch ex As Exception
            Return defaultValue
        End Try

    End Function
    Public Shared Function ConvertToDecimal(ByVal obj As Object) As Decimal
        Dim defaultValue As Decimal = 0
        Try
            If Convert.IsDBNull(obj) OrElse obj Is Nothing Then Return defaultValue
            Return Convert.ToDecimal(obj)
        Catch ex As Exception
            Return defaultValue
        End Try

    End Function
    Public Shared Function ConvertStringToDecimal(ByVal sInput As String, ByVal defaultValue As Decimal) As Decimal
        Try
            ' A Nothing string makes Convert.ToDecimal return 0 rather than throw, so the default
            ' covers only text that fails to parse.
            Return Convert.ToDecimal(sInput)
        Catch
            Return defaultValue
        End Try

    End Function
    Public Shared Function ConvertStringToDateTime(ByVal sInput As String, ByVal defaultValue As Date) As Date
        Try
            ' Likewise, a Nothing string returns Date.MinValue here, not the default.
            Return Convert.ToDateTime(sInput)
        Catch
            Return defaultValue
        End Try

    End Function
    Public Shared Function ConvertToString(ByVal obj As Object, Optional ByVal defaultValue As String = "") As String
        If Convert.IsDBNull(obj) OrElse obj Is Nothing Then Return defaultValue
        ' Values that are not null are trimmed, so " ab " returns "ab", while the default is
        ' returned untrimmed.
        Return obj.ToString.Trim
    End Function
    Public Shared Function ConvertToDateTime(ByVal obj As Object, ByVal defaultValue As Date) As Date

        If Convert.IsDBNull(obj) OrElse obj Is Nothing Then Return defaultValue
        ' There is no Try here, so a value that cannot be converted to Date throws to the caller
        ' instead of returning the default.
        Return Convert.ToDateTime(obj)
    End Function
    Public Shared Function ConvertToDateTime(ByVal obj As Object) As Date

        ' Nothing in a Date function means Date.MinValue, so callers cannot tell a null column
        ' from that date.
        If Convert.IsDBNull(obj) OrElse obj Is Nothing Then Return Nothing
        Return Convert.ToDateTime(obj)
    End Function

    Public Shared Function ConvertToBoolean(ByVal obj As Object, ByVal defaultValue As Boolean) As Boolean
        If Convert.IsDBNull(obj) OrElse obj Is Nothing Then Return defaultValue
        Try
            ' CBool treats nonzero numbers as True and accepts "True" or "False" text, while other
            ' text throws and returns the default.
            Return CBool(obj)
        Catch ex As Exception
            Return defaultValue
        End Try
    End Function

End Class
