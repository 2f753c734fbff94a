' Describes one column of a View: its title, an unlimited-length expression, a sort position,
' enabled, group and fetch flags, and a sort direction. Rows are children of the aggregated
' View.ViewProperties collection through the ViewPropertyReferencesView association, so they are
' saved and deleted with their view. The parameterless constructor places new instances in
' Session.DefaultSession.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
<Persistent("ViewProperties")>
Public Class ViewProperty
  Inherits BaseObjects.Model.GuidBase


  <Association("ViewPropertyReferencesView")>
  Public Property View As View
    Get
      Return fView
    End Get
    Set(value As View)
      SetPropertyValue(Of View)("View", fView, value)
    End Set
  End Property
  Dim fView As View

  Public Property Title As String
    Get
      Return fTitle
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("Title", fTitle, value)
    End Set
  End Property
  Dim fTitle As String

  <Size(-1)>
  Public Property Expression As String
    Get
      Return fExpression
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("Expression", fExpression, value)
    End Set
  End Property
  Dim fExpression As String

  ''' <summary>
  ''' Sort is a Short, so positions range from -32768 to 32767. Duplicates are not prevented, so two
  ''' properties with Sort 0 have no defined order between them from this class alone.
  ''' </summary>
  <ColumnDefaultValue(0)>
  Public Property Sort As Short
    Get
      Return fSort
    End Get
    Set(value As Short)
      SetPropertyValue(Of Short)("Sort", fSort, value)
    End Set
  End Property
  Dim fSort As Short

  ''' <summary>
  ''' Enabled, unlike Group and Fetch, has no column default, but new objects still start False
  ''' because Boolean fields default to False.
  ''' </summary>
  <oColumnRole(FieldRole.Enabled)>
  Public Property Enabled As Boolean
    Get
      Return fEnabled
    End Get
    Set(value As Boolean)
      SetPropertyValue(Of Boolean)("Enabled", fEnabled, value)
    End Set
  End Property
  Dim fEnabled As Boolean

  <ColumnDefaultValue(False)>
  Public Property Group As Boolean
    Get
      Return fGroup
    End Get
    Set(value As Boolean)
      SetPropertyValue(Of Boolean)("Group", fGroup, value)
    End Set
  End Property
  Dim fGroup As Boolean

  <ColumnDefaultValue(False)>
  Public Property Fetch As Boolean
    Get
      Return fFetch
    End Get
    Set(value As Boolean)
      SetPropertyValue(Of Boolean)("Fetch", fFetch, value)
    End Set
  End Property
  Dim fFetch As Boolean

  ''' <summary>
  ''' Sorting stores the SortDirection enum as its numeric value. The column default of 0 matches
  ''' the value a new object holds before Sorting is set.
  ''' </summary>
  <ColumnDefaultValue(0)>
  Public Property Sorting As DevExpress.Xpo.SortDirection
    Get
      Return fSorting
    End Get
    Set(value As DevExpress.Xpo.SortDirection)
      SetPropertyValue(Of DevExpress.Xpo.SortDirection)("Sorting", fSorting, value)
    End Set
  End Property
  Dim fSorting As DevExpress.Xpo.SortDirection


  Public Sub New()
    MyBase.New(Session.DefaultSession)
  End Sub
  Public Sub New(session As Session)
    MyBase.New(session)
  End Sub
  Public Overrides Sub AfterConstruction()
    MyBase.AfterConstruction()
  End Sub


End Class
