Imports System
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports NortaVan.Data


''' <summary>
''' Optimistic locking is off, so no lock column is kept. When two sessions save the same row, both
''' succeed and the later write replaces the earlier one.
''' </summary>
<OptimisticLockingAttribute(False)> _
Public Class TXOF
    Inherits XPCustomObject
	Public Sub New(ByVal session As Session)
		MyBase.New(session)
	End Sub
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub
    Private fTXOF_ID As Guid
    ''' <summary>
    ''' Key(True) makes XPO generate the Guid for new objects. The newid() default becomes part of
    ''' the column only when XPO creates the schema, and it supplies keys for rows inserted without
    ''' XPO.
    ''' </summary>
    <Key(True), ColumnDbDefaultValue("(newid())")> _
    Public Property TXOF_ID As Guid
        Get
            Return fTXOF_ID
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("TXOF_ID", fTXOF_ID, value)
        End Set
    End Property

    Private fTXOF_CODE As String
    ''' <summary>
    ''' Size(4) sets the generated column width to 4 characters. The setter does not trim longer
    ''' strings, so the database decides what happens to them on save.
    ''' </summary>
    <Size(4)> _
    Public Property TXOF_CODE As String
        Get
            Return fTXOF_CODE
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TXOF_CODE", fTXOF_CODE, value)
        End Set
    End Property

    Private fTXOF_GRDESC As String
    ''' <summary>
    ''' With no Size attribute, this column gets XPO's default string length.
    ''' </summary>
    Public Property TXOF_GRDESC As String
        Get
            Return fTXOF_GRDESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TXOF_GRDESC", fTXOF_GRDESC, value)
        End Set
    End Property

    Private fTXOF_TEL As String
    <Size(50)> _
    Public Property TXOF_TEL As String
        Get
            Return fTXOF_TEL
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TXOF_TEL", fTXOF_TEL, value)
        End Set
    End Property

    Private fTXOF_DEFAULT As Boolean
    Public Property TXOF_DEFAULT As Boolean
        Get
            Return fTXOF_DEFAULT
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TXOF_DEFAULT", fTXOF_DEFAULT, value)
        End Set
    End Property

    Private fTXOF_DESC As String
    Public Property TXOF_DESC As String
        Get
            Return fTXOF_DESC
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TXOF_DESC", fTXOF_DESC, value)
        End Set
    End Property
End Class
