' Maps a record in the DefaultDocs table that ties an Owner text and a Company to one
' DocumentType. Each setter writes through SetPropertyValue, so the session tracks the change
' before saving.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Utils
Imports System.Windows.Forms
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.BaseObjects.Language
Imports NortaVan.Core.General
Imports NortaVan.Core.My.Resources

<oEntryMethod(EntryMethod.Assign)> _
<Persistent("DefaultDocs")> _
Public Class DefaultDoc
    Inherits GuidBase

    Private fOwner As String
    ''' <summary>
    ''' The unique index covers Owner together with Company, so a second record with the same Owner
    ''' for the same Company fails on save at the database.
    ''' </summary>
    <oColumnRole(FieldRole.Name, GetType(Invoice))> _
<Indexed("Company", Unique:=True, Name:="idx_Companies_owner_type")> _
    Public Property Owner() As String
        Get
            Return fOwner
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Owner", fOwner, value)
        End Set
    End Property

    Private fDocumentType As DocumentType
    ''' <summary>
    ''' No foreign key constraint is generated, so the database does not check that the referenced
    ''' DocumentType row exists.
    ''' </summary>
    <NoForeignKey()> _
    Public Property DocumentType() As DocumentType
        Get
            Return fDocumentType
        End Get
        Set(ByVal value As DocumentType)
            SetPropertyValue("DocumentType", fDocumentType, value)
        End Set
    End Property

    Private fCompany As Company
    <Association("DefaultDocReferencesCompany"),NoForeignKey()> _
    Public Property Company() As Company
        Get
            Return fCompany
        End Get
        Set(ByVal value As Company)
            SetPropertyValue("Company", fCompany, value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' AfterConstruction runs only for newly created objects, not loaded ones, and adds nothing to
    ''' the base initialization.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub


End Class
