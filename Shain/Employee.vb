' Employee extends Human with five length-limited string fields, each read and written only
' through its property. Every setter compares the new value's Length with that field's constant
' and, when it is longer, throws IncorrectPropertyException whose message embeds the limit.
' Otherwise the value is stored.
Option Strict On
Option Explicit On 

Imports MyDBLibrary

Public Class Employee
    Inherits Human
    ''' <summary>
    ''' Each limit is an upper bound on String.Length, counted in UTF-16 characters: "123456" passes
    ''' for the ID, "1234567" is rejected.
    ''' </summary>
    Private Const mcintShainIDLength As Integer = 6
    Private Const mcintBukaLength As Integer = 12
    Private Const mcintYakuLength As Integer = 10
    Private Const mcintNaisenLength As Integer = 4
    Private Const mcintMemoLength As Integer = 100
    ''' <summary>
    ''' Fields start as empty strings, so every getter returns "" rather than Nothing until a setter
    ''' succeeds.
    ''' </summary>
    Private mstrShainID As String = ""
    Private mstrBuka As String = ""
    Private mstrYaku As String = ""
    Private mstrNaisen As String = ""
    Private mstrMemo As String = ""
    ''' <summary>
    ''' intAddressLength is forwarded unchanged to the Human constructor and not used here.
    ''' </summary>
    Public Sub New(ByVal intAddressLength As Integer)
        MyBase.New(intAddressLength)
    End Sub
    Public Property pstrShainID() As String
        Get
            Return mstrShainID
        End Get
        Set(ByVal Value As String)
            ' The throw precedes the assignment, so a rejected value leaves the previous one in
            ' place; assigning Nothing fails earlier, with NullReferenceException from Length.
            If Value.Length > mcintShainIDLength Then Throw New IncorrectPropertyException("社員番号は" & mcintShainIDLength.ToString & _
                                                                                           "文字以内で入力してください")
            mstrShainID = Value
        End Set
    End Property
    Public Property pstrBuka() As String
        Get
            Return mstrBuka
        End Get
        Set(ByVal Value As String)
            If Value.Length > mcintBukaLength Then Throw New IncorrectPropertyException("部課名は" & mcintBukaLength.ToString & _
                                                                                                                  "文字以内で入力してください")
            mstrBuka = Value
        End Set
    End Property
    Public Property pstrYaku() As String
        Get
            Return mstrYaku
        End Get
        Set(ByVal Value As String)
            If Value.Length > mcintYakuLength Then Throw New IncorrectPropertyException("役職は" & mcintYakuLength.ToString & _
                                                                                                                  "文字以内で入力してください")
            mstrYaku = Value
        End Set
    End Property
    Public Property pstrNaisen() As String
        Get
            Return mstrNaisen
        End Get
        Set(ByVal Value As String)
            If Value.Length > mcintNaisenLength Then Throw New IncorrectPropertyException("内線電話は" & mcintNaisenLength.ToString & _
                                                                                                                  "文字以内で入力してください")
            mstrNaisen = Value
        End Set
    End Property
    Public Property pstrMemo() As String
        Get
            Return mstrMemo
        End Get
        Set(ByVal Value As String)
            ' Same check as the other setters, with the largest limit of 100 characters.
            If Value.Length > mcintMemoLength Then Throw New IncorrectPropertyException("備考は" & mcintMemoLength.ToString & _
                                                                                                                  "文字以内で入力してください")
            mstrMemo = Value
        End Set
    End Property
End Class
