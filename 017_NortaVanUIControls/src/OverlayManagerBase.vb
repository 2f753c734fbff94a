' Base class for overlay managers that holds a name-to-font dictionary filled by the subclass
' during construction and disposes those fonts.
Imports System.Collections.Generic
Imports System.Drawing

Public MustInherit Class OverlayManagerBase
    Implements IDisposable

    Protected MustOverride Function CreateFonts() As Dictionary(Of String, Font)

    ''' <summary>
    ''' Runs during base construction, before any subclass constructor body.
    ''' </summary>
    Private fontsCollection_Renamed As Dictionary(Of String, Font) = CreateFonts()
    Protected ReadOnly Property FontsCollection() As Dictionary(Of String, Font)
        Get
            Return fontsCollection_Renamed
        End Get
    End Property
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' The keys are copied first because assigning through the indexer while enumerating
            ' Keys would invalidate the enumerator. Entries are set to Nothing, so a second
            ' Dispose call skips them.
            For Each font As String In New List(Of String)(fontsCollection_Renamed.Keys)
                If fontsCollection_Renamed(font) IsNot Nothing Then
                    fontsCollection_Renamed(font).Dispose()
                    fontsCollection_Renamed(font) = Nothing
                End If
            Next font
        End If
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
        Me.Dispose(True)
        GC.SuppressFinalize(Me)

    End Sub
End Class
