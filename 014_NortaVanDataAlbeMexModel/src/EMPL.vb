' Maps a record with names, a title, a password string, an active flag, two dates and an EMPC_ID
' Guid to a database table through XPO. Each property keeps its value in a private field, and
' every setter goes through SetPropertyValue so the owning Session sees the change and writes it
' on the next commit. The class inherits XPLiteObject, so it has no optimistic-lock column and
' Delete removes the row at once. EMPC_ID is a plain Guid rather than an XPO reference, so any
' link it makes works by matching value only.
Imports System
Imports System.Data.SqlClient
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering


Public Class EMPL
       Inherits XPLiteObject

       Dim fEMPL_ID As Guid
       ''' <summary>
       ''' Key(True) makes XPO generate a new Guid for a new object, so callers need not assign
       ''' EMPL_ID. The newid() column default applies only when XPO builds the schema, and only
       ''' serves rows inserted by other means.
       ''' </summary>
       <Key(True), ColumnDbDefaultValue("(newid())")> _
       Public Property EMPL_ID As Guid
           Get
               Return fEMPL_ID
           End Get
           Set
               ' SetPropertyValue writes Value into the field by reference and raises a change
               ' notification only when the value differs; that notification is what marks the
               ' object as modified, so assigning the field directly would skip saving.
               SetPropertyValue("EMPL_ID", fEMPL_ID, Value)
           End Set
       End Property

       Dim fEMPL_NICK_NAME As String
       <Size(150)> _
       Public Property EMPL_NICK_NAME As String
           Get
               Return fEMPL_NICK_NAME
           End Get
           Set
               SetPropertyValue("EMPL_NICK_NAME", fEMPL_NICK_NAME, Value)
           End Set
       End Property

       Dim fEMPL_TITLE As String
       <Size(50)> _
       Public Property EMPL_TITLE As String
           Get
               Return fEMPL_TITLE
           End Get
           Set
               SetPropertyValue("EMPL_TITLE", fEMPL_TITLE, Value)
           End Set
       End Property

       Dim fEMPL_FIRST_NAME As String
       <Size(150)> _
       Public Property EMPL_FIRST_NAME As String
           Get
               Return fEMPL_FIRST_NAME
           End Get
           Set
               SetPropertyValue("EMPL_FIRST_NAME", fEMPL_FIRST_NAME, Value)
           End Set
       End Property

       Dim fEMPL_LAST_NAME As String
       <Size(150)> _
       Public Property EMPL_LAST_NAME As String
           Get
               Return fEMPL_LAST_NAME
           End Get
           Set
               SetPropertyValue("EMPL_LAST_NAME", fEMPL_LAST_NAME, Value)
           End Set
       End Property

       Dim fEMPL_FNAME As String
       <Size(150)> _
       Public Property EMPL_FNAME As String
           Get
               Return fEMPL_FNAME
           End Get
           Set
               SetPropertyValue("EMPL_FNAME", fEMPL_FNAME, Value)
           End Set
       End Property

       Dim fEMPL_MNAME As String
       <Size(150)> _
       Public Property EMPL_MNAME As String
           Get
               Return fEMPL_MNAME
           End Get
           Set
               SetPropertyValue("EMPL_MNAME", fEMPL_MNAME, Value)
           End Set
       End Property

       Dim fEMPL_PASSWORD As String
       <Size(150)> _
       Public Property EMPL_PASSWORD As String
           Get
               Return fEMPL_PASSWORD
           End Get
           Set
               SetPropertyValue("EMPL_PASSWORD", fEMPL_PASSWORD, Value)
           End Set
       End Property

       Dim fEMPL_ACTIVE As Boolean
       Public Property EMPL_ACTIVE As Boolean
           Get
               Return fEMPL_ACTIVE
           End Get
           Set
               SetPropertyValue("EMPL_ACTIVE", fEMPL_ACTIVE, Value)
           End Set
       End Property

       ''' <summary>
       ''' Date is a value type, so an unset EMPL_CD or EMPL_UD holds Date.MinValue rather than
       ''' Nothing.
       ''' </summary>
       Dim fEMPL_CD As Date
       Public Property EMPL_CD As Date
           Get
               Return fEMPL_CD
           End Get
           Set
               SetPropertyValue("EMPL_CD", fEMPL_CD, Value)
           End Set
       End Property

       Dim fEMPL_UD As Date
       Public Property EMPL_UD As Date
           Get
               Return fEMPL_UD
           End Get
           Set
               SetPropertyValue("EMPL_UD", fEMPL_UD, Value)
           End Set
       End Property

       ''' <summary>
       ''' No association attribute is set, so XPO loads nothing through EMPC_ID, and it stays
       ''' Guid.Empty until assigned.
       ''' </summary>
       Dim fEMPC_ID As Guid
       Public Property EMPC_ID As Guid
           Get
               Return fEMPC_ID
           End Get
           Set
               SetPropertyValue("EMPC_ID", fEMPC_ID, Value)
           End Set
       End Property

       Public Sub New(ByVal session As Session)
           MyBase.New(session)
       End Sub
	
	Public Overrides Sub AfterConstruction()
           MyBase.AfterConstruction
       End Sub
	
   End Class
