' Stores one field definition that belongs to a PLC, in the PLC_Fields table, and is keyed by the
' Guid identity from GuidBase. Every setter goes through XPO's SetPropertyValue, which writes the
' backing field and raises change notification so the session knows the row must be saved. XPO
' keeps the PLC reference and the collection named by the same association on PLC in step.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model

<Persistent("PLC_Fields")>
<oEntryMethod(EntryMethod.ByCode)>
Public Class PLC_Field
    Inherits GuidBase

#Region "Fields"

    Private fPLC As PLC
    Private fFieldSource As NortaVan.Core.General.PlcField
    Private fName As String
    Private fLength As Int16
    Private fSort As Int16
    Private fRemarks As String

#End Region

#Region "Properties"

    ''' <summary>
    ''' Setting this to another PLC moves the field from one PLC's association collection to the
    ''' other's, and Nothing leaves the field unattached.
    ''' </summary>
    <Association("PLC_FieldReferencesPLC")>
    Public Property PLC As PLC
        Get
            Return fPLC
        End Get
        Set(ByVal Value As PLC)
            SetPropertyValue("PLC", fPLC, Value)
        End Set
    End Property

    ''' <summary>
    ''' ColumnDefaultValue only shapes the database column, so rows that existed before the column
    ''' was added get 0. A new object made in code starts at the enum's zero member only because the
    ''' field is uninitialised.
    ''' </summary>
    <ColumnDefaultValue(0)>
    Public Property FieldSource As NortaVan.Core.General.PlcField
        Get
            Return fFieldSource
        End Get
        Set(ByVal Value As NortaVan.Core.General.PlcField)
            SetPropertyValue("FieldSource", fFieldSource, Value)
        End Set
    End Property

    Public Property Name As String
        Get
            Return fName
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Name", fName, Value)
        End Set
    End Property

    <ColumnDefaultValue(0)>
    Public Property Length As Int16
        Get
            Return fLength
        End Get
        Set(ByVal Value As Int16)
            SetPropertyValue("Length", fLength, Value)
        End Set
    End Property

    <ColumnDefaultValue(0)>
    Public Property Sort As Int16
        Get
            Return fSort
        End Get
        Set(ByVal Value As Int16)
            SetPropertyValue("Sort", fSort, Value)
        End Set
    End Property

    Public Property Remarks As String
        Get
            Return fRemarks
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Remarks", fRemarks, Value)
        End Set
    End Property

#End Region

#Region "Constructor"

    ''' <summary>
    ''' Binds the object to XPO's shared default session, so an object made this way cannot be
    ''' linked to objects loaded by a different session.
    ''' </summary>
    Public Sub New()
        MyBase.New(Session.DefaultSession)
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

#End Region 'Constructor

End Class 'PLC_Field
