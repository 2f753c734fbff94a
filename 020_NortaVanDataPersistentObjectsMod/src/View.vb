' Stores a saved view in the Views table: a table name in Type, a criteria string in Criteria, a
' second criteria string in GroupCriteria, and an aggregated list of ViewProperty rows. Because
' that list is aggregated, deleting a View removes its ViewProperty rows with it.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
<oTableCategorie(TableCategorie.View, False, False), Persistent("Views")>
Public Class View
  Inherits Auxiliary

  <oColumnRole(FieldRole.TableName)>
  Public Property Type As String
    Get
      Return fType
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("Type", fType, value)
    End Set
  End Property
  Dim fType As String

  ''' <summary>
  ''' Criteria strings are kept as unlimited-length text, and no parsing or validation happens when
  ''' they are set.
  ''' </summary>
  <Size(-1), oColumnRole(FieldRole.CriteriaString)>
  Public Property Criteria As String
    Get
      Return fCriteria
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("Criteria", fCriteria, value)
    End Set
  End Property
  Dim fCriteria As String

  <Size(-1), oColumnRole(FieldRole.CriteriaString)>
  Public Property GroupCriteria As String
    Get
      Return fGroupCriteria
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("GroupCriteria", fGroupCriteria, value)
    End Set
  End Property
  Dim fGroupCriteria As String


  ''' <summary>
  ''' The association name must match the one on ViewProperty.View, or XPO cannot pair the
  ''' collection with its child rows.
  ''' </summary>
  <Association("ViewPropertyReferencesView"), Aggregated>
  Public ReadOnly Property ViewProperties As XPCollection(Of ViewProperty)
    Get
      Return GetCollection(Of ViewProperty)("ViewProperties")
    End Get
  End Property

  Public Sub New(session As Session)
    MyBase.New(session)
  End Sub
  Public Overrides Sub AfterConstruction()
    MyBase.AfterConstruction()
  End Sub
End Class
