' Stores a described binary file in the Files table, keeping the bytes in a column that is loaded
' only when first read.
Imports DevExpress.Xpo
Imports NortaVan.Data.BaseObjects.Model

<Persistent("Files")>
Public Class File
    Inherits GuidBase
#Region "Declarations"
    Private fDescription As String
#End Region
#Region "Properties"
    Public Property Description As String
        Get
            Return fDescription
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Description", fDescription, value)
        End Set
    End Property
    ''' <summary>
    ''' Delayed keeps Content out of the normal row load, and the bytes are fetched on the first Get
    ''' through GetDelayedPropertyValue. The setter must use SetDelayedPropertyValue for the change
    ''' to be tracked, and the name string passed to both calls must match the property name.
    ''' </summary>
    <Delayed(True), MemberDesignTimeVisibility(True)>
    Public Property Content As Byte()
        Get
            Return GetDelayedPropertyValue(Of Byte())("Content")

        End Get
        Set(ByVal value As Byte())
            SetDelayedPropertyValue(Of Byte())("Content", value)
        End Set
    End Property
#End Region
#Region "DevExpress Generator"
    Public Sub New()
        MyBase.New(Session.DefaultSession)
    End Sub
    Public Sub New(session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
#End Region
End Class
