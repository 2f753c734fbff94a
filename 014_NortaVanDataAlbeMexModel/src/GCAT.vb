' Maps GCAT rows to objects through DevExpress XPO; as an XPLiteObject it adds no optimistic-lock
' or deferred-deletion columns. Each getter returns its backing field, and each setter passes the
' new value to SetPropertyValue. SetPropertyValue stores the value and raises change notification,
' so the owning Session treats the object as modified and writes it on the next commit.
Imports DevExpress
Imports DevExpress.Xpo

''' <summary>
''' Αντικειμενοστρεφές μοντέλο της οντότητας GCAT που απεικονίζει
''' την ομάδα κατηγοριών,σε επίπεδο ανάλυσης.
''' </summary>
Public Class GCAT
    Inherits XPLiteObject

    ''' <summary>
    ''' XPO creates objects through this Session constructor when it loads rows, so its signature
    ''' must stay as it is.
    ''' </summary>
    Public Sub New(ByVal Session As Session)
        MyBase.New(Session)
    End Sub

    ''' <summary>
    ''' XPO runs AfterConstruction only for objects created in code, not for loaded rows, so
    ''' defaults for new rows would go after the base call.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    '-----------------------
    Private fSCAT_ID As Guid
    Public Property SCAT_ID As Guid
        Get
            Return fSCAT_ID
        End Get
        Set(value As Guid)
            ' The string must match the property name exactly, because XPO uses it to record which
            ' member changed.
            SetPropertyValue("SCAT_ID", fSCAT_ID, value)
        End Set
    End Property
    '-----------------------
    Private fGCAT_ID As Guid
    ''' <summary>
    ''' Key(True) makes XPO generate the Guid when a new object is saved, so callers leave it unset.
    ''' The newid() default only applies to the column in a schema XPO creates.
    ''' </summary>
    <Xpo.Key(True), Xpo.ColumnDbDefaultValue("(newid())")>
    Public Property GCAT_ID As Guid
        Get
            Return fGCAT_ID
        End Get
        Set(value As Guid)
            SetPropertyValue("GCAT_ID", fGCAT_ID, value)
        End Set
    End Property
    '-----------------------
    Private fGCAT_CODE As String
    ''' <summary>
    ''' The 10-character limit shapes the column XPO creates; this class does not check the length
    ''' before saving.
    ''' </summary>
    <Xpo.Size(10)>
    Public Property GCAT_CODE As String
        Get
            Return fGCAT_CODE
        End Get
        Set(value As String)
            SetPropertyValue("GCAT_CODE", fGCAT_CODE, value)
        End Set
    End Property
    '-----------------------
    Private fGCAT_GRDESC As String
    <Xpo.Size(50)>
    Public Property GCAT_GRDESC As String
        Get
            Return fGCAT_GRDESC
        End Get
        Set(value As String)
            SetPropertyValue("GCAT_GRDESC", fGCAT_GRDESC, value)
        End Set
    End Property
    '-----------------------
    Private fGCAT_ENDESC As String
    <Xpo.Size(50)>
    Public Property GCAT_ENDESC As String
        Get
            Return fGCAT_ENDESC
        End Get
        Set(value As String)
            SetPropertyValue("GCAT_ENDESC", fGCAT_ENDESC, value)
        End Set
    End Property
    '-----------------------
    Private fGCAT_OWNER As Guid
    Public Property GCAT_OWNER As Guid
        Get
            Return fGCAT_OWNER
        End Get
        Set(value As Guid)
            SetPropertyValue("GCAT_OWNER", fGCAT_OWNER, value)
        End Set
    End Property
    '-----------------------
    Private fGCAT_DEFAULT As Boolean
    Public Property GCAT_DEFAULT As Boolean
        Get
            Return fGCAT_DEFAULT
        End Get
        Set(value As Boolean)
            SetPropertyValue("GCAT_DEFAULT", fGCAT_DEFAULT, value)
        End Set
    End Property
    '-----------------------

End Class
