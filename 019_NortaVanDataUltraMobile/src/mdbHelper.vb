Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB

''' <summary>
''' Reads an UltraMobile device file, whose connection string the caller gives, without changing
''' its schema.
''' </summary>
Public Class mdbHelper

  Private ReadOnly _connectionString As String

  Public Sub New(connectionString As String)
    _connectionString = connectionString
  End Sub

  ''' <summary>
  ''' Every appointment of the file, each with its customer and incomings.
  ''' </summary>
  Public Function FetchData() As XPCollection(Of Model.Appointment)
    Dim uow As New UnitOfWork(XpoDefault.GetDataLayer(_connectionString, AutoCreateOption.None))
    Return New XPCollection(Of Model.Appointment)(uow)
  End Function

End Class
