' Maps CNTM rows to an XPO persistent object whose generated Guid key is the value CNT stores in
' its CNTM_ID column. No XPO association connects the two classes.
Imports System
Imports DevExpress.Xpo

<OptimisticLocking(False)> _
Partial Public Class CNTM
    Inherits XPCustomObject

    Sub New(session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub


    Private fCNTM_ID As Guid
    ''' <summary>
    ''' XPO assigns a new Guid here for objects created in code; the newid() default only takes
    ''' effect in a table XPO creates.
    ''' </summary>
    <ColumnDbDefaultValue("(newid())")>
    <Key(True)> _
    Public Property CNTM_ID As Guid
        Get
            Return fCNTM_ID
        End Get
        Set(value As Guid)
            SetPropertyValue("CNTM_ID", fCNTM_ID, value)
        End Set
    End Property


    Private fCNTM_GRDESC As String
    <Size(50)> _
    Public Property CNTM_GRDESC As String
        Get
            Return fCNTM_GRDESC
        End Get
        Set(value As String)
            SetPropertyValue("CNTM_GRDESC", fCNTM_GRDESC, value)
        End Set
    End Property


    Private fCNTM_DEFAULT As Boolean
    ''' <summary>
    ''' Nothing in the class limits how many rows have this set to True.
    ''' </summary>
    Public Property CNTM_DEFAULT As Boolean
        Get
            Return fCNTM_DEFAULT
        End Get
        Set(value As Boolean)
            SetPropertyValue("CNTM_DEFAULT", fCNTM_DEFAULT, value)
        End Set
    End Property


    Private fCNTM_UA As Boolean
    Public Property CNTM_UA As Boolean
        Get
            Return fCNTM_UA
        End Get
        Set(value As Boolean)
            SetPropertyValue("CNTM_UA", fCNTM_UA, value)
        End Set
    End Property


    Private fCNTM_ICON As String
    ''' <summary>
    ''' Size(-1) gives an unlimited-length text column, unlike the 50-character CNTM_GRDESC.
    ''' </summary>
    <Size(-1)> _
    Public Property CNTM_ICON As String
        Get
            Return fCNTM_ICON
        End Get
        Set(value As String)
            SetPropertyValue("CNTM_ICON", fCNTM_ICON, value)
        End Set
    End Property

End Class
