' Persists one record of mail settings: a template name, an account, SMTP and POP server names
' with their ports, an SSL flag and a CheckEvery count. It derives from XPCustomObject with
' OptimisticLocking(False), so no lock column is kept and concurrent saves of the same row
' overwrite each other. Delete still marks the row as deleted instead of removing it.
Imports System
Imports System.Data.SqlClient
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering


<OptimisticLocking(False)>
Public Class EMTE
    Inherits XPCustomObject

    Dim fEMTE_ID As Guid
    <Key(True), ColumnDbDefaultValue("(newid())")> _
    Public Property EMTE_ID As Guid
        Get
            Return fEMTE_ID
        End Get
        Set
            SetPropertyValue("EMTE_ID", fEMTE_ID, Value)
        End Set
    End Property

    Dim fTemplateName As String
    ''' <summary>
    ''' Size(-1) maps the string to an unlimited-length column, so none of these text properties
    ''' gets a length cap from the mapping.
    ''' </summary>
    <Size(-1)> _
    Public Property TemplateName As String
        Get
            Return fTemplateName
        End Get
        Set
            SetPropertyValue("TemplateName", fTemplateName, Value)
        End Set
    End Property

    Dim fAccount As String
    <Size(-1)> _
    Public Property Account As String
        Get
            Return fAccount
        End Get
        Set
            SetPropertyValue("Account", fAccount, Value)
        End Set
    End Property

    Dim fSmtpServer As String
    <Size(-1)> _
    Public Property SmtpServer As String
        Get
            Return fSmtpServer
        End Get
        Set
            SetPropertyValue("SmtpServer", fSmtpServer, Value)
        End Set
    End Property

    ''' <summary>
    ''' As a Short, SmtpPort takes values from -32768 to 32767; a wider number fails its conversion
    ''' before SetPropertyValue is ever reached.
    ''' </summary>
    Dim fSmtpPort As Short
    Public Property SmtpPort As Short
        Get
            Return fSmtpPort
        End Get
        Set
            SetPropertyValue("SmtpPort", fSmtpPort, Value)
        End Set
    End Property

    Dim fPopServer As String
    <Size(-1)> _
    Public Property PopServer As String
        Get
            Return fPopServer
        End Get
        Set
            SetPropertyValue("PopServer", fPopServer, Value)
        End Set
    End Property

    Dim fPopPort As Short
    Public Property PopPort As Short
        Get
            Return fPopPort
        End Get
        Set
            SetPropertyValue("PopPort", fPopPort, Value)
        End Set
    End Property

    Dim fUseSSL As Boolean
    Public Property UseSSL As Boolean
        Get
            Return fUseSSL
        End Get
        Set
            SetPropertyValue("UseSSL", fUseSSL, Value)
        End Set
    End Property

    ''' <summary>
    ''' Nothing in this class gives CheckEvery a unit or a meaning; it is stored as given and is 0
    ''' when unset.
    ''' </summary>
    Dim fCheckEvery As Short
    Public Property CheckEvery As Short
        Get
            Return fCheckEvery
        End Get
        Set
            SetPropertyValue("CheckEvery", fCheckEvery, Value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

''' <summary>
''' XPO calls AfterConstruction only for objects created in code, not for rows loaded from the
''' database, so defaults for new records would go here.
''' </summary>
Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction
    End Sub

End Class
