' Persists a pairing of an ENTS_ID and an ENTY_ID under a generated Guid key. Both are plain
' integers with no XPO association. Nothing in the class prevents the same pair from being stored
' twice.
Imports System
Imports System.Data.SqlClient
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering


<OptimisticLocking(False)>
Public Class ENTU
    Inherits XPCustomObject

    Dim fENTU_ID As Guid
    <Key(True), ColumnDbDefaultValue("(newid())")> _
    Public Property ENTU_ID As Guid
        Get
            Return fENTU_ID
        End Get
        Set
            SetPropertyValue("ENTU_ID", fENTU_ID, Value)
        End Set
    End Property

    ''' <summary>
    ''' Unset integer links read as 0, which callers must tell apart from a real key value.
    ''' </summary>
    Dim fENTS_ID As Integer
    Public Property ENTS_ID As Integer
        Get
            Return fENTS_ID
        End Get
        Set
            SetPropertyValue("ENTS_ID", fENTS_ID, Value)
        End Set
    End Property

    Dim fENTY_ID As Integer
    Public Property ENTY_ID As Integer
        Get
            Return fENTY_ID
        End Get
        Set
            SetPropertyValue("ENTY_ID", fENTY_ID, Value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction
    End Sub

End Class
