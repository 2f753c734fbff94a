' Records a version of the application in the Versions table: start, planned and release dates,
' free-text remarks and instructions, and a dxVersion string. It builds on Auxiliary. Its two
' constructors create it either in Session.DefaultSession or in a given session.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects
<oTableCategorie(TableCategorie.Version, False, False), Persistent("Versions")>
Public Class Version
  Inherits Auxiliary

  ''' <summary>
  ''' The three dates have no defaults, so an unset one holds Date's default value. Nothing here
  ''' checks that Start, Planned and Released come in order.
  ''' </summary>
  Public Property Start As Date
    Get
      Return fStart
    End Get
    Set(value As Date)
      SetPropertyValue(Of Date)("Start", fStart, value)
    End Set
  End Property
  Dim fStart As Date

  Public Property Planned As Date
    Get
      Return fPlanned
    End Get
    Set(value As Date)
      SetPropertyValue(Of Date)("Planned", fPlanned, value)
    End Set
  End Property
  Dim fPlanned As Date

  Public Property Released As Date
    Get
      Return fReleased
    End Get
    Set(value As Date)
      SetPropertyValue(Of Date)("Released", fReleased, value)
    End Set
  End Property
  Dim fReleased As Date

  ''' <summary>
  ''' Remarks and Instructions are both unlimited-length text columns with the Remark role.
  ''' </summary>
  <Size(-1), oColumnRole(FieldRole.Remark)>
  Public Property Remarks As String
    Get
      Return fRemarks
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("Remarks", fRemarks, value)
    End Set
  End Property
  Dim fRemarks As String

  <Size(-1), oColumnRole(FieldRole.Remark)>
  Public Property Instructions As String
    Get
      Return fInstructions
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("Instructions", fInstructions, value)
    End Set
  End Property
  Dim fInstructions As String

  ''' <summary>
  ''' dxVersion is a plain string column at XPO's default size, and no format is checked when it is
  ''' set.
  ''' </summary>
  Public Property dxVersion As String
    Get
      Return fdxVersion
    End Get
    Set(value As String)
      SetPropertyValue(Of String)("dxVersion", fdxVersion, value)
    End Set
  End Property
  Dim fdxVersion As String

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
