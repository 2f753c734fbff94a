' Holds the persisted settings for one fiscal printer entry: port, directory, user name, password
' and key, the printer type, test mode, a zTime timestamp, the decimal separator, and switches for
' file checks, AutoZ, signing and submission. It is a partial class. FiscalPrinterRest.vb builds
' the service endpoint strings from FiscalPrinterType and TestMode, so those two settings decide
' which host and path the endpoints use.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model
<Persistent("FiscalPrinters"), oEntryMethod(EntryMethod.Enum), oTableCategorie(TableCategorie.Settings, False, False)>
Partial Public Class FiscalPrinter
    Inherits Auxiliary

#Region "Declarations"
    Private fPort As String
    Private fDirectory As String
    Private fCheckFiles As Boolean
    Private fAutoZ As Boolean
    ''' <summary>
    ''' The type is written with its full namespace because inside this class the bare name
    ''' FiscalPrinter means the class itself, not the type from NortaVan.Core.General.
    ''' </summary>
    Private fFiscalPrinterType As NortaVan.Core.General.FiscalPrinter
    Private fzTime As DateTime
    Private fTestMode As Boolean
    Private fDecimalSeperator As DecimalSeparator
    Private fKey As String
    Private fUserName As String
    Private fPassword As String

    Private fSignRetail As Boolean
    Private fSignWholsale As Boolean

    Private fAutoSubmit As Boolean
#End Region

#Region "Properties"
    Public Property Port As String
        Get
            Return fPort
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Port", fPort, value)
        End Set
    End Property

    <oColumnRole(FieldRole.Directory)>
    Public Property Directory As String
        Get
            Return fDirectory
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Directory", fDirectory, value)
        End Set
    End Property

    Public Property CheckFiles As Boolean
        Get
            Return fCheckFiles
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("CheckFiles", fCheckFiles, value)
        End Set
    End Property

    Public Property AutoZ As Boolean
        Get
            Return fAutoZ
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("AutoZ", fAutoZ, value)
        End Set
    End Property

    Public Property FiscalPrinterType As NortaVan.Core.General.FiscalPrinter
        Get
            Return fFiscalPrinterType
        End Get
        Set(ByVal value As NortaVan.Core.General.FiscalPrinter)
            SetPropertyValue(Of NortaVan.Core.General.FiscalPrinter)("FiscalPrinterType", fFiscalPrinterType, value)
        End Set
    End Property

    <oColumnRole(FieldRole.UpdateTime)>
    Public Property zTime As DateTime
        Get
            Return fzTime
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(Of DateTime)("zTime", fzTime, value)
        End Set
    End Property

    Public Property TestMode As Boolean
        Get
            Return fTestMode
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("TestMode", fTestMode, value)
        End Set
    End Property

    ''' <summary>
    ''' Rows without a value get 0, which is the DecimalSeparator member whose underlying value is
    ''' zero.
    ''' </summary>
    <ColumnDefaultValue(0)>
    Public Property DecimalSeperator As DecimalSeparator
        Get
            Return fDecimalSeperator
        End Get
        Set(ByVal value As DecimalSeparator)
            SetPropertyValue(Of DecimalSeparator)("DecimalSeperator", fDecimalSeperator, value)
        End Set
    End Property

    ''' <summary>
    ''' The brackets are needed because Key is a Visual Basic keyword. The name string passed to
    ''' SetPropertyValue stays "Key" without brackets.
    ''' </summary>
    <oColumnRole(FieldRole.Password)>
    Public Property [Key] As String
        Get
            Return fKey
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Key", fKey, value)
        End Set
    End Property

    Public Property UserName As String
        Get
            Return fUserName
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("UserName", fUserName, value)
        End Set
    End Property

    ''' <summary>
    ''' Password, like Key and UserName, has no Size attribute, so it uses XPO's default string
    ''' column size of 100 characters.
    ''' </summary>
    <oColumnRole(FieldRole.Password)>
    Public Property Password As String
        Get
            Return fPassword
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Password", fPassword, value)
        End Set
    End Property

    ''' <summary>
    ''' SignRetail and SignWholsale default to False in the column, and a new object also starts at
    ''' False, so signing stays off until one of them is set.
    ''' </summary>
    <ColumnDefaultValue(False)>
    Public Property SignRetail As Boolean
        Get
            Return fSignRetail
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("SignRetail", fSignRetail, value)
        End Set
    End Property

    <ColumnDefaultValue(False)>
    Public Property SignWholsale As Boolean
        Get
            Return fSignWholsale
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("SignWholsale", fSignWholsale, value)
        End Set
    End Property
    Public Property AutoSubmit As Boolean
        Get
            Return fAutoSubmit
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("AutoSubmit", fAutoSubmit, value)
        End Set
    End Property


#End Region

#Region "DevExpress Generator"
    ''' <summary>
    ''' The parameterless constructor places the object in Session.DefaultSession. Use the session
    ''' overload when the settings must be saved together with other objects in one unit of work.
    ''' </summary>
    Public Sub New()
        MyBase.New(Session.DefaultSession)
    End Sub
    Public Sub New(session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
#End Region


End Class
