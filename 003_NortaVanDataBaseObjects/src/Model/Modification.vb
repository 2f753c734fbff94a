' Maps one changed field to the Modifications table as an XPObject with its own generated key.
' Audit is a reference to the owning Audit row, so XPO stores it as a foreign key column, and any
' number of Modification rows can point at the same audit.
Imports DevExpress.Xpo

Namespace Model
''' <summary>
''' One changed field of an audited save: its name with the value before and after.
''' </summary>
<Persistent("Modifications")>
Public Class Modification
    Inherits XPObject

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Private fAudit As Audit
    Public Property Audit As Audit
        Get
            Return fAudit
        End Get
        Set(value As Audit)
            SetPropertyValue("Audit", fAudit, value)
        End Set
    End Property

    Private fPropertyName As String
    Public Property PropertyName As String
        Get
            Return fPropertyName
        End Get
        Set(value As String)
            SetPropertyValue("PropertyName", fPropertyName, value)
        End Set
    End Property

    Private fOldValue As String
    ''' <summary>
    ''' Unlimited size maps to a text column without a length limit, so long values are kept whole;
    ''' NewValue below is set up the same way.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    Public Property OldValue As String
        Get
            Return fOldValue
        End Get
        Set(value As String)
            SetPropertyValue("OldValue", fOldValue, value)
        End Set
    End Property

    Private fNewValue As String
    <Size(SizeAttribute.Unlimited)>
    Public Property NewValue As String
        Get
            Return fNewValue
        End Get
        Set(value As String)
            SetPropertyValue("NewValue", fNewValue, value)
        End Set
    End Property

End Class
End Namespace
