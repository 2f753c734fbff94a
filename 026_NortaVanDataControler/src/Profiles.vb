' Declares a calculation class, a helper holding the Receipt passed to its constructor, and an
' exception type for a missing price.
Imports System.ComponentModel

Imports DevExpress.ClipboardSource.SpreadsheetML
Imports DevExpress.Data.Linq.Helpers
Imports DevExpress.Pdf.Native.BouncyCastle.Utilities
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Xpo.DB.Helpers
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Desktop.Tile
Imports DevExpress.XpoOLAP.OLAPDataSources
Imports NortaVan.Data.BaseObjects
Imports System.Runtime.InteropServices.ComTypes
Imports System.Text.RegularExpressions
Imports System.ServiceProcess
Imports NortaVan.Core.General


Public Class DocumentCalculations
    Public Sub Calculate()

    End Sub
End Class

Public Class DocumentHelper
    Dim _owner As NortaVan.Data.PersistentObjects.Model.Receipt

    Sub New(owner As NortaVan.Data.PersistentObjects.Model.Receipt)
        _owner = owner
    End Sub
End Class
''' <summary>
''' The three constructors match the standard Exception ones, passing the message and inner
''' exception to the base class.
''' </summary>
Public Class PriceNotFound
    Inherits Exception

    Public Sub New()
    End Sub

    Public Sub New(message As String)
        MyBase.New(message)
    End Sub

    Public Sub New(message As String, inner As Exception)
        MyBase.New(message, inner)

    End Sub

End Class
