' Size is an Auxiliary lookup record in the Sizes table. It holds two flags, a short Shortcut
' code, an UpdatePriority value and an ALTERNATIVES text column. Both flags default to False at
' the database level, so rows inserted outside XPO start with them off. Objects created through
' XPO also start False, since that is the Boolean default.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("Sizes")> _
<oTableCategorie(TableCategorie.Cad)> _
Public Class Size
    Inherits Auxiliary

    Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub


    Private fRequiresDims As Boolean
    <DevExpress.Xpo.ColumnDefaultValue(False)>
    Property RequiresDims() As Boolean
        Get
            Return Me.fRequiresDims
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("RequiresDims", Me.fRequiresDims, value)
        End Set
    End Property

    Private fAffectsPrice As Boolean
    <DevExpress.Xpo.ColumnDefaultValue(False)>
    Property AffectsPrice() As Boolean
        Get
            Return Me.fAffectsPrice
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("AffectsPrice", Me.fAffectsPrice, value)
        End Set
    End Property

    Private fShortcut As String
    ''' <summary>
    ''' Size(3) limits the database column to three characters. The setter does not trim longer
    ''' values, so what happens to them depends on the database.
    ''' </summary>
    <DevExpress.Xpo.Size(3)>
    Property Shortcut() As String
        Get
            Return Me.fShortcut
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Shortcut", Me.fShortcut, value)
        End Set
    End Property

    Private fUpdatePriority As UpdatePriority
    Property UpdatePriority() As UpdatePriority
        Get
            Return Me.fUpdatePriority
        End Get
        Set(ByVal value As UpdatePriority)
            SetPropertyValue("UpdatePriority", Me.fUpdatePriority, value)
        End Set
    End Property

    ''' <summary>
    ''' ALTERNATIVES is plain unlimited text whose Couplet role names this same Size type together
    ''' with OID and DESCRIPTION. No association or foreign key checks its contents.
    ''' </summary>
    Private fALTERNATIVES As String
    <DevExpress.Xpo.Size(-1)>
    <DevExpress.Xpo.ColumnDefaultValue("00000000-0000-0000-0000-000000000000")>
	<oColumnRole(FieldRole.Couplet, "NortaVan.Data.PersistentObjects.Model.Size", "OID", "DESCRIPTION", False)>
    Property ALTERNATIVES() As String
        Get
            Return Me.fALTERNATIVES
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ALTERNATIVES", Me.fALTERNATIVES, value)
        End Set
    End Property

End Class
