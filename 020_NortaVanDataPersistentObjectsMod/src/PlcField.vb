' Persists one mapping row in the "PlcFields" table, derived from Auxiliary. The row pairs a
' Register string with dbField, an unlimited-size column name whose role metadata names the
' ScannedCarpet type. Both setters pass their field to SetPropertyValue under the property's name,
' so the Session records the change.
Imports DevExpress.Xpo
Imports NortaVan.Core.Resources
Imports NortaVan.Core.General

<Persistent("PlcFields"), oTableCategorie(Core.General.TableCategorie.RecentItems, False, False)>
Public Class PlcField
    Inherits Auxiliary

    Private fdbField As String
    <Size(SizeAttribute.Unlimited), oColumnRole(FieldRole.DataBaseColumnName, GetType(ScannedCarpet))>
    Public Property dbField As String
        Get
            Return fdbField
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("dbField", fdbField, value)
        End Set
    End Property

    Private fRegister As String
    Public Property Register As String
        Get
            Return fRegister
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Register", fRegister, value)
        End Set
    End Property

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class
