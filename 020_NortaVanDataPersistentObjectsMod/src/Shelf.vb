' Maps a storage shelf to the Shelves table through XPO, recording the warehouse and floor it sits
' on, its category, three dimensions, a level number and a shelf type. Each property follows the
' same pattern. The getter returns a private backing field. The setter goes through
' SetPropertyValue, which stores the value, raises XPO's change notification and lets the session
' know the object changed. Writing a backing field directly skips that step, so the session would
' not see the change.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model
<oTableCategorie(TableCategorie.Shelf, False, False)>
<Persistent("Shelves")>
Public Class Shelf
  Inherits Auxiliary

  ''' <summary>
  ''' NoForeignKey stops XPO from creating a database foreign-key constraint for this reference, so
  ''' the database does not check the stored Warehouse key when a shelf is saved.
  ''' </summary>
  <NoForeignKey>
  Public Property Warehouse As Warehouse
    Get
      Return fWarehouse
    End Get
    Set(value As Warehouse)
      SetPropertyValue(Of Warehouse)("Warehouse", fWarehouse, value)
    End Set
  End Property
  Dim fWarehouse As Warehouse

  <NoForeignKey>
  Public Property Floor As Floor
    Get
      Return fFloor
    End Get
    Set(value As Floor)
      SetPropertyValue(Of Floor)("Floor", fFloor, value)
    End Set
  End Property
  Dim fFloor As Floor

  ''' <summary>
  ''' ColumnDefaultValue only sets the column default used when XPO updates the schema. A Shelf
  ''' created in code starts from the .NET defaults, False and 0, which match these defaults.
  ''' </summary>
  <ColumnDefaultValue(False)>
  Public Property Temporary As Boolean
    Get
      Return fTemporary
    End Get
    Set(value As Boolean)
      SetPropertyValue(Of Boolean)("Temporary", fTemporary, value)
    End Set
  End Property
  Dim fTemporary As Boolean

  <NoForeignKey, ColumnDefaultValue("00000000-0000-0000-0000-000000000000")>
  Public Property Category As Categorie
    Get
      Return fCategory
    End Get
    Set(value As Categorie)
      SetPropertyValue(Of Categorie)("Category", fCategory, value)
    End Set
  End Property
  Dim fCategory As Categorie

  ''' <summary>
  ''' Height, Width and Depth share the Measure role and a column default of 0, and nothing here
  ''' checks that they are positive.
  ''' </summary>
  <ColumnDefaultValue(0), oColumnRole(FieldRole.Measure)>
  Public Property Height As Decimal
    Get
      Return fHeight
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("Height", fHeight, value)
    End Set
  End Property
  Dim fHeight As Decimal

  <ColumnDefaultValue(0), oColumnRole(FieldRole.Measure)>
  Public Property Width As Decimal
    Get
      Return fWidth
    End Get
    Set(value As Decimal)
      SetPropertyValue("Width", fWidth, value)
    End Set
  End Property
  Dim fWidth As Decimal

  <ColumnDefaultValue(0), oColumnRole(FieldRole.Measure)>
  Public Property Depth As Decimal
    Get
      Return fDepth
    End Get
    Set(value As Decimal)
      SetPropertyValue(Of Decimal)("Depth", fDepth, value)
    End Set
  End Property
  Dim fDepth As Decimal


  ''' <summary>
  ''' UInt16 limits Level to 0 through 65535, so converting a larger Integer into it raises an
  ''' overflow at the conversion.
  ''' </summary>
  <ColumnDefaultValue(0)>
  Public Property Level As UInt16
    Get
      Return fLevel
    End Get
    Set(value As UInt16)
      SetPropertyValue(Of UInt16)("Level", fLevel, value)
    End Set
  End Property
  Dim fLevel As UInt16

  <ColumnDefaultValue(0)>
  Public Property Type As ShelfType
    Get
      Return fType
    End Get
    Set(value As ShelfType)
      SetPropertyValue(Of ShelfType)("Type", fType, value)
    End Set
  End Property
  Dim fType As ShelfType
  Public Sub New(session As Session)
    MyBase.New(session)
  End Sub
  ''' <summary>
  ''' XPO calls AfterConstruction only for objects newly created in code, not for rows loaded from
  ''' the database. Initial values for new shelves belong after the base call.
  ''' </summary>
  Public Overrides Sub AfterConstruction()
    MyBase.AfterConstruction()
  End Sub


End Class
