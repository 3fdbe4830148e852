''' <summary>
''' Tests of the Human and Employee records
''' </summary>
Public Class EmployeeTests
    <Fact>
    Public Sub HumanKeepsEachPropertyItIsGiven()
        Dim objHuman As New Human(40)
        ' A new Human starts with empty strings and with pblnkanji set to True, so setting it to
        ' False below proves the setter changes it.
        Assert.Equal("", objHuman.pstrFamilyName)
        Assert.True(objHuman.pblnkanji)

        objHuman.pstrFamilyName = "山田"
        objHuman.pstrFirstName = "太郎"
        objHuman.pstrFurigana = "ヤマダ タロウ"
        objHuman.pstrRName = "Taro Yamada"
        objHuman.pblnkanji = False
        objHuman.pblnSex = True
        objHuman.pdteBirth = #4/1/1990#
        objHuman.pstrZip = "100-0001"
        objHuman.pstrAddress1 = "東京都千代田区"
        objHuman.pstrAddress2 = "1-1"
        objHuman.pstrTele = "03-1234-5678"
        objHuman.pstrKeitai = "090-1234-5678"
        objHuman.pstrMail = "taro@example.com"

        ' The two arrays are compared element by element in order, so each expected value must sit
        ' at the same position as its property.
        Assert.Equal({"山田", "太郎", "ヤマダ タロウ", "Taro Yamada", "100-0001", "東京都千代田区", "1-1",
                      "03-1234-5678", "090-1234-5678", "taro@example.com"},
                     {objHuman.pstrFamilyName, objHuman.pstrFirstName, objHuman.pstrFurigana, objHuman.pstrRName,
                      objHuman.pstrZip, objHuman.pstrAddress1, objHuman.pstrAddress2, objHuman.pstrTele,
                      objHuman.pstrKeitai, objHuman.pstrMail})
        Assert.False(objHuman.pblnkanji)
        Assert.True(objHuman.pblnSex)
        Assert.Equal(#4/1/1990#, objHuman.pdteBirth)
    End Sub

    <Fact>
    Public Sub EmployeeKeepsHumanAndEmployeeProperties()
        Dim objEmployee As New Employee(40)
        ' A new Employee starts with an empty employee ID, like the Human string properties.
        Assert.Equal("", objEmployee.pstrShainID)

        ' pstrFamilyName and pstrMail also exist on Human; setting them here checks that Employee
        ' keeps them next to its own properties.
        objEmployee.pstrFamilyName = "佐藤"
        objEmployee.pstrMail = "sato@example.com"
        objEmployee.pstrShainID = "A00123"
        objEmployee.pstrBuka = "営業部第一課"
        objEmployee.pstrYaku = "課長"
        objEmployee.pstrNaisen = "1234"
        objEmployee.pstrMemo = "週三日在宅"

        Assert.Equal({"佐藤", "sato@example.com", "A00123", "営業部第一課", "課長", "1234", "週三日在宅"},
                     {objEmployee.pstrFamilyName, objEmployee.pstrMail, objEmployee.pstrShainID, objEmployee.pstrBuka,
                      objEmployee.pstrYaku, objEmployee.pstrNaisen, objEmployee.pstrMemo})
    End Sub

    ''' <summary>
    ''' Each row gives a property name, its largest accepted length and the exact message expected
    ''' when that length is exceeded.
    ''' </summary>
    <Theory>
    <InlineData("pstrShainID", 6, "社員番号は6文字以内で入力してください")>
    <InlineData("pstrBuka", 12, "部課名は12文字以内で入力してください")>
    <InlineData("pstrYaku", 10, "役職は10文字以内で入力してください")>
    <InlineData("pstrNaisen", 4, "内線電話は4文字以内で入力してください")>
    <InlineData("pstrMemo", 100, "備考は100文字以内で入力してください")>
    Public Sub EmployeeSetterKeepsTheLimitAndRejectsOneMore(ByVal strProperty As String, ByVal intLimit As Integer,
                                                            ByVal strMessage As String)
        Dim objEmployee As New Employee(40)
        ' The filler is a full-width character, so the property must accept intLimit of them, such
        ' as six for pstrShainID.
        Dim strAtLimit As String = New String("あ"c, intLimit)
        ' CallByName reaches the property by name at run time, which lets one test cover all five
        ' rows; a misspelled name fails only when the test runs.
        CallByName(objEmployee, strProperty, CallType.Set, strAtLimit)
        Assert.Equal(strAtLimit, CStr(CallByName(objEmployee, strProperty, CallType.Get)))

        ' One character over the limit, such as seven for pstrShainID or 101 for pstrMemo, must
        ' throw rather than be truncated.
        Dim objException = Assert.Throws(Of IncorrectPropertyException)(
            Sub() CallByName(objEmployee, strProperty, CallType.Set, New String("x"c, intLimit + 1)))
        Assert.Equal(strMessage, objException.Message)
        ' The rejected value does not overwrite the property, so it still holds the string set at
        ' the limit.
        Assert.Equal(strAtLimit, CStr(CallByName(objEmployee, strProperty, CallType.Get)))
    End Sub
End Class
