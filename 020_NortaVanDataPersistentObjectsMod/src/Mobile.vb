' Persists a mobile device as a Device subclass, adding a phone number, version text and a
' reference to a POS. MapInheritance OwnTable keeps only these three columns in Mobiles. The
' inherited Device fields stay in the parent table, joined to this row by key.
Imports DevExpress.Xpo
<Persistent("Mobiles"), MapInheritance(MapInheritanceType.OwnTable)>
Public Class Mobile
    Inherits Device

    Private fPhoneNumber As String
    Public Property PhoneNumber As String
        Get
            Return fPhoneNumber
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(PhoneNumber), fPhoneNumber, Value)
        End Set
    End Property

    Private fVersion As String
    Public Property Version As String
        Get
            Return fVersion
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(Version), fVersion, Value)
        End Set
    End Property

    Private fPOS As POS
    Public Property POS As POS
        Get
            Return fPOS
        End Get
        Set
            SetPropertyValue(Of POS)(NameOf(POS), fPOS, Value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
