' Maps a row keyed jointly by a name of up to 50 characters and a Short count, plus a date, a
' Short type code and an unbounded text column. The XPLiteObject base adds no row-version or
' deletion-marker columns.
Imports System
Imports DevExpress.Xpo

Public Class CNND
    Inherits XPLiteObject

    <Persistent>
    <Key>
    Public CompoundKey1 As CompoundKey1Struct

    ''' <summary>
    ''' Name and CNND_TIMES together form the primary key, so one name can recur once per distinct
    ''' CNND_TIMES value. Size(50) limits only the name column.
    ''' </summary>
    Public Structure CompoundKey1Struct
        <Size(50)>
        <Persistent("CNND_NAME")>
        Public Property CNND_NAME As String
        <Persistent("CNND_TIMES")>
        Public Property CNND_TIMES As Short
    End Structure

    Private fCNND_DATE As Date
    Public Property CNND_DATE As Date
        Get
            Return fCNND_DATE
        End Get
        Set(value As Date)
            SetPropertyValue("CNND_DATE", fCNND_DATE, value)
        End Set
    End Property

    Private fCNND_TYPE As Short
    Public Property CNND_TYPE As Short
        Get
            Return fCNND_TYPE
        End Get
        Set(value As Short)
            SetPropertyValue("CNND_TYPE", fCNND_TYPE, value)
        End Set
    End Property

    Private fCNND_ALSO_CALLED As String
    <Size(SizeAttribute.Unlimited)>
    Public Property CNND_ALSO_CALLED As String
        Get
            Return fCNND_ALSO_CALLED
        End Get
        Set(value As String)
            SetPropertyValue("CNND_ALSO_CALLED", fCNND_ALSO_CALLED, value)
        End Set
    End Property


    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
