' Persists one pairing of a PC with a Roll as a row in the PcRolls table.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Utils
Imports System.Windows.Forms
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.BaseObjects.Language
Imports NortaVan.Core.General
Imports NortaVan.Core.My.Resources

<oEntryMethod(EntryMethod.Item)> _
<Persistent("PcRolls")> _
Public Class PcRoll
    Inherits GuidBase

    Private fPC As PC
    ''' <summary>
    ''' Only the PC side belongs to the named association. Roll is a plain reference with no
    ''' association name.
    ''' </summary>
    <Association("PcRollReferencesPC")> _
    Public Property PC() As PC
        Get
            Return fPC
        End Get
        Set(ByVal value As PC)
            SetPropertyValue("PC", fPC, value)
        End Set
    End Property

    Private fRoll As Roll
    Public Property Roll() As Roll
        Get
            Return fRoll
        End Get
        Set(ByVal value As Roll)
            SetPropertyValue("Roll", fRoll, value)
        End Set
    End Property

    ''' <summary>
    ''' The parameterless constructor binds the new object to Session.DefaultSession, so callers
    ''' working in another session must use the constructor that takes one.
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


End Class
