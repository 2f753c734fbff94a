Imports DevExpress.Xpo
''' <summary>
''' Links a DROG row and a DROM row by Guid only. No association is declared, so XPO neither loads
''' nor cascades either side, and nothing here stops the same pair appearing twice.
''' </summary>
<OptimisticLocking(False)>
Public Class DROD
    Inherits XPCustomObject

    Sub New(ByVal session As Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here.
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.
    End Sub
    Private fDROD_ID As Guid
    <Key(True), ColumnDbDefaultValue("(newid())")>
    Property DROD_ID As Guid
        Get
            Return fDROD_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(DROD_ID),fDROD_ID, value)
        End Set
    End Property
    Private fDROG_ID As Guid
    Property DROG_ID As Guid
        Get
            Return fDROG_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(DROG_ID),fDROG_ID, value)
        End Set
    End Property
    Private fDROM_ID As Guid
    Property DROM_ID As Guid
        Get
            Return fDROM_ID
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(DROM_ID),fDROM_ID, value)
        End Set
    End Property
End Class
