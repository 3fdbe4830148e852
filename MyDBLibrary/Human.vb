' Holds one person's record as private fields exposed through read/write properties, alongside an
' exception type that carries a message for bad property values. Each setter stores the value
' exactly as given and each getter returns it, so the class applies no validation, trimming or
' length checks of its own. The constructor takes an integer and keeps it as text, and every other
' field starts from its declared initializer.
Imports System.Data.SqlClient
''' <summary>
''' IncorrectPropertyException Class
''' </summary>
Public Class IncorrectPropertyException : Inherits ApplicationException
    Private mstrMessage As String ''Structured in each method name argument.

    ''' <summary>
    ''' Exception Initialization Method
    ''' </summary>
    ''' <param name="strMessage">Message</param>
    Public Sub New(ByVal strMessage As String)
        ' The message is handed to the base class, so callers read it through the inherited
        ' Message property.
        MyBase.New(strMessage)
    End Sub
End Class ''End of IncorrectPropertyException Class

''' <summary>
''' Human Class
''' </summary>
Public Class Human
    'Constant
    Private mcintFamilyNameLength As Integer = 5
    ''' <summary>
    ''' These length values are ordinary instance fields rather than Const members, so each Human
    ''' carries its own copy and code inside the class could reassign them.
    ''' </summary>
    Private mcintFirstNameLength As Integer = 5
    Private mcintFuriganaLength As Integer = 18
    Private mcintRNameLength As Integer = 28
    Private mcintZipLength As Integer = 8
    Private mcintTeleLength As Integer = 12
    Private mcintKeitaiLength As Integer = 13
    Private mcintMailLength As Integer = 30

    'Variable
    Private mblnKanji As Boolean = True
    ''' <summary>
    ''' String fields start empty rather than Nothing, so a getter returns a non-null string even
    ''' before its setter is called.
    ''' </summary>
    Private mstrFirstName As String = ""
    Private mstrFamilyName As String = ""
    Private mstrFurigana As String = ""
    Private mstrRName As String = ""
    ''' <summary>
    ''' With no initializer, this is False, and the birth date below holds the Date type's default
    ''' value until a setter changes them.
    ''' </summary>
    Private mblnSex As Boolean
    Private mdteBirth As Date
    Private mstrZip As String = ""
    Private mstrAddress1 As String = ""
    Private mstrAddress2 As String = ""
    Private mstrTele As String = ""
    Private mstrKeitai As String = ""
    Private mstrMail As String = ""
    Private mstrName As String = ""
    Private mintAge As Integer = 0



    ''' <summary>
    ''' Set only by the constructor, which stores the integer argument as text.
    ''' </summary>
    Private mstrAddressLength As String = ""

    Private mintLength As Integer

    ''' <summary>
    ''' Because this is the only constructor, Visual Basic supplies no parameterless one, so every
    ''' Human needs an integer; CStr turns 40 into "40".
    ''' </summary>
    Public Sub New(ByVal intLength As Integer)
        Me.mstrAddressLength = CStr(intLength)
    End Sub
    Public Property pblnkanji() As Boolean
        Set(ByVal Value As Boolean)
            ' The kanji flag starts True, so reading it before any set returns True.
            Me.mblnKanji = Value
        End Set
        Get
            pblnkanji = Me.mblnKanji
        End Get
    End Property

    ''' <summary>
    ''' FirstName property
    ''' </summary>
    Public Property pstrFirstName() As String
        Set(ByVal Value As String)
            ' Any string is kept unchanged, including Nothing, which the getter then returns.
            Me.mstrFirstName = Value
        End Set
        Get
            ' Assigning to the property name sets the getter's return value, the Visual Basic form
            ' of Return.
            pstrFirstName = Me.mstrFirstName
        End Get
    End Property

    ''' <summary>
    ''' FamilyName property
    ''' </summary>
    Public Property pstrFamilyName() As String
        Set(ByVal Value As String)
            Me.mstrFamilyName = Value
        End Set
        Get
            pstrFamilyName = Me.mstrFamilyName
        End Get
    End Property

    ''' <summary>
    ''' Furigana property
    ''' </summary>
    Public Property pstrFurigana() As String
        Set(ByVal Value As String)
            Me.mstrFurigana = Value
        End Set
        Get
            pstrFurigana = Me.mstrFurigana
        End Get
    End Property

    ''' <summary>
    ''' RName property
    ''' </summary>
    Public Property pstrRName() As String
        Set(ByVal Value As String)
            Me.mstrRName = Value
        End Set
        Get
            pstrRName = Me.mstrRName
        End Get
    End Property

    ''' <summary>
    ''' Sex property
    ''' </summary>
    Public Property pblnSex() As Boolean
        Set(ByVal Value As Boolean)
            Me.mblnSex = Value
        End Set
        Get
            pblnSex = Me.mblnSex
        End Get
    End Property

    ''' <summary>
    ''' Birth property
    ''' </summary>
    Public Property pdteBirth() As Date
        Set(ByVal Value As Date)
            ' Date is a value type, so this property can never hold Nothing.
            Me.mdteBirth = Value
        End Set
        Get
            pdteBirth = Me.mdteBirth
        End Get
    End Property

    ''' <summary>
    ''' Zip property
    ''' </summary>
    Public Property pstrZip() As String
        Set(ByVal Value As String)
            Me.mstrZip = Value
        End Set
        Get
            pstrZip = Me.mstrZip
        End Get
    End Property

    ''' <summary>
    ''' Address1 property
    ''' </summary>
    Public Property pstrAddress1() As String
        Set(ByVal Value As String)
            Me.mstrAddress1 = Value
        End Set
        Get
            pstrAddress1 = Me.mstrAddress1
        End Get
    End Property

    ''' <summary>
    ''' Address2 property
    ''' </summary>
    Public Property pstrAddress2() As String
        Set(ByVal Value As String)
            Me.mstrAddress2 = Value
        End Set
        Get
            pstrAddress2 = Me.mstrAddress2
        End Get
    End Property

    ''' <summary>
    ''' Tele property
    ''' </summary>
    Public Property pstrTele() As String
        Set(ByVal Value As String)
            Me.mstrTele = Value
        End Set
        Get
            pstrTele = Me.mstrTele
        End Get
    End Property

    ''' <summary>
    ''' Keitai property
    ''' </summary>
    Public Property pstrKeitai() As String
        Set(ByVal Value As String)
            Me.mstrKeitai = Value
        End Set
        Get
            pstrKeitai = Me.mstrKeitai
        End Get
    End Property

    ''' <summary>
    ''' Mail property
    ''' </summary>
    Public Property pstrMail() As String
        Set(ByVal Value As String)
            ' No format or length check is made on the mail address here.
            Me.mstrMail = Value
        End Set
        Get
            pstrMail = Me.mstrMail
        End Get
    End Property

End Class
