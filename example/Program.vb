''' <summary>
''' Example: an Employee record, and the exception an over-long employee ID raises
''' </summary>
Module Program
    Sub Main()
        Dim objEmployee As New Employee(40)
        objEmployee.pstrFamilyName = "山田"
        objEmployee.pstrFirstName = "太郎"
        objEmployee.pdteBirth = #4/1/1990#
        ' "A00123" is six characters, which is exactly the limit the tests expect the setter of
        ' pstrShainID to accept.
        objEmployee.pstrShainID = "A00123"
        objEmployee.pstrBuka = "営業部"
        objEmployee.pstrYaku = "課長"
        objEmployee.pstrNaisen = "1234"

        Console.WriteLine("Name: " & objEmployee.pstrFamilyName & " " & objEmployee.pstrFirstName)
        Console.WriteLine("Birth: " & objEmployee.pdteBirth.ToString("yyyy-MM-dd"))
        Console.WriteLine("ID: " & objEmployee.pstrShainID & ", Buka: " & objEmployee.pstrBuka &
                          ", Yaku: " & objEmployee.pstrYaku & ", Naisen: " & objEmployee.pstrNaisen)

        Try
            ' Seven characters is one over the six-character limit, so the setter throws
            ' IncorrectPropertyException, and pstrShainID keeps "A00123".
            objEmployee.pstrShainID = "A001234"
        Catch ex As IncorrectPropertyException
            Console.WriteLine("Rejected: " & ex.Message)
        End Try
    End Sub
End Module
