' Base for overlay managers that own a named set of fonts: the constructor fills the collection
' from the subclass's CreateFonts, and Dispose releases every font in it.
Imports System.Collections.Generic
Imports System.Drawing
Imports DevExpress.Utils
Imports DevExpress.XtraMap
Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports System.Windows.Forms
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.PersistentObjects.Model
Imports System.Collections
Public MustInherit Class OverlayManagerBase : Implements IDisposable

    Private fontsCollection_Renamed As Dictionary(Of String, Font)

    Protected MustOverride Function CreateFonts() As Dictionary(Of String, Font)

Protected ReadOnly Property FontsCollection() As Dictionary(Of String, Font)
        Get
            Return fontsCollection_Renamed
        End Get
    End Property

    ''' <summary>
    ''' CreateFonts is an overridable call made here, so a subclass override runs before that
    ''' subclass's own field initializers and constructor body.
    ''' </summary>
    Protected Sub New()
        fontsCollection_Renamed = CreateFonts()
    End Sub

    Protected Overridable Sub Dispose(disposing As Boolean)
        ' Dispose(False) releases nothing.
        If disposing Then
            ' Keys are copied first because assigning Nothing to an entry while enumerating the
            ' dictionary's Keys would invalidate the enumerator; entries are cleared after
            ' disposal so a second Dispose skips them.
            Dim keys As IEnumerable(Of String) = New List(Of String)(fontsCollection_Renamed.Keys)
            For Each key As String In keys
                If fontsCollection_Renamed(key) IsNot Nothing Then
                    fontsCollection_Renamed(key).Dispose()
                    fontsCollection_Renamed(key) = Nothing
                End If
            Next key
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
End Class
