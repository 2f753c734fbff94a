Imports DevExpress.Xpo

''' <summary>
''' Maps one product type row. Its Guid key has the same type as MTRL.MTRT_ID. As an
''' XPLiteObject it has no optimistic locking and no deferred deletion.
''' </summary>
Public Class MTRT
    Inherits XPLiteObject

    Private fMTRT_ID As Guid
    <Key(True)>
    <ColumnDbDefaultValue("(newid())")>
    Public Property MTRT_ID() As Guid
        Get
            Return fMTRT_ID
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue(Of Guid)("MTRT_ID", fMTRT_ID, Value)
        End Set
    End Property

    Private fMTRT_GRDESC As String
    <Size(50)>
    Public Property MTRT_GRDESC() As String
        Get
            Return fMTRT_GRDESC
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("MTRT_GRDESC", fMTRT_GRDESC, Value)
        End Set
    End Property

    Private fMTRT_DEFAULT As Boolean
    ''' <summary>
    ''' Nothing here limits this flag to one row. Code reading it must cope with no row or
    ''' several rows having it set.
    ''' </summary>
    Public Property MTRT_DEFAULT() As Boolean
        Get
            Return fMTRT_DEFAULT
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(Of Boolean)("MTRT_DEFAULT", fMTRT_DEFAULT, Value)
        End Set
    End Property


    Public Sub New(ByVal session As Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here. Place this code in the AfterConstruction method instead.
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place your initialization code here instead of the constructor.
    End Sub
End Class
