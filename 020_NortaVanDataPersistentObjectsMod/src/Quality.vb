' Describes a quality in the Qualities table: whether it affects price, its update priority, and a
' text value that relates it to other qualities. The properties are plain XPO persistent values,
' with no logic beyond the change tracking that SetPropertyValue provides.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("Qualities")>
<oTableCategorie(TableCategorie.Qualities)>
Public Class Quality
    Inherits Auxiliary

#Region "Declarations"

    Private fAffectsPrice As Boolean
    Private fUpdatePriority As UpdatePriority
    Private fALTERNATIVES As String

#End Region 'Declarations

#Region "Properties"

    <ColumnDefaultValue(False)>
    Public Property AffectsPrice As Boolean
        Get
            Return fAffectsPrice
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("AffectsPrice", fAffectsPrice, Value)
        End Set
    End Property

    Public Property UpdatePriority As UpdatePriority
        Get
            Return fUpdatePriority
        End Get
        Set(ByVal Value As UpdatePriority)
            SetPropertyValue("UpdatePriority", fUpdatePriority, Value)
        End Set
    End Property

    ''' <summary>
    ''' The role names this same Quality type with its OID and DESCRIPTION members, so the text
    ''' refers to other rows of the Qualities table. Unlimited size keeps a long value from being
    ''' cut short.
    ''' </summary>
    <SizeAttribute(SizeAttribute.Unlimited)>
    <ColumnDefaultValue("00000000-0000-0000-0000-000000000000")>
    <oColumnRole(FieldRole.MemoAux, "NortaVan.Data.PersistentObjects.Model.Quality", "OID", "DESCRIPTION", False)>
    Public Property ALTERNATIVES As String
        Get
            Return fALTERNATIVES
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("ALTERNATIVES", fALTERNATIVES, Value)
        End Set
    End Property

#End Region 'Properties

#Region "Constructor"

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

#End Region 'Constructor

End Class
