' Declares an in-memory XPO object, kept out of storage by NonPersistent, whose key is a Carpet
' reference rather than a generated identifier.
Imports NortaVan.Data.PersistentObjects.Model
Imports DevExpress.Xpo

Namespace Global.NortaVan.Data.PersistentObjects
    <NonPersistent>
    Public Class CarpetWithState
        Inherits XPLiteObject

        Private fOID As Model.Carpet

        <Key>
        Public Property OID As Model.Carpet
            Get
                Return fOID
            End Get
            Set(Value As Model.Carpet)
                SetPropertyValue(NameOf(OID), fOID, Value)
            End Set
        End Property

        ''' <summary>
        ''' Runs the base parameterless constructor implicitly.
        ''' </summary>
        Sub New()
        End Sub
    End Class


End Namespace
