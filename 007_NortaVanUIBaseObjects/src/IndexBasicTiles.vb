' Builds a padded WindowsUI tile container for an XPO class, either attached to the shared
' UIHelper manager and added to its view, or created for a given manager and named and subtitled
' from the class metadata.
Imports DevExpress.Xpo.Metadata
Imports NortaVan.Core.General

Public Class IndexBasicTiles
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer


    Protected Friend infos As DevExpress.Xpo.Metadata.ReflectionClassInfo

    Public _Assemply As System.Reflection.Assembly
    <System.Diagnostics.DebuggerNonUserCode()>
    Sub New()
        MyBase.New(UIHelper.Manager.Container)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        UIHelper.View.ContentContainers.Add(Me)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Properties.Padding = New System.Windows.Forms.Padding(20)
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub

    Public ReadOnly Property Assemply As System.Reflection.Assembly
        Get
            ' Loads the named assembly into the current application domain on first read and
            ' caches it in the public field, so later reads skip loading.
            If _Assemply Is Nothing Then _Assemply = System.AppDomain.CurrentDomain.Load("NortaVan.UI.Controls")
            Return _Assemply
        End Get
    End Property

    Sub New(Manager As DevExpress.XtraBars.Docking2010.DocumentManager, ClassInfo As ReflectionClassInfo, Optional Helper As System.Type = Nothing, Optional isCustomIndex As Boolean = False)
        MyBase.New(Manager.Container)
        InitializeComponent()
        Me.infos = ClassInfo
        ' The class full name keeps the control name distinct per persistent class, and the
        ' subtitle comes from its table name.
        Me.Name = String.Format("idx_tiles_basic_{0}", ClassInfo.FullName)
        Me.Subtitle = UIHelper.LocalizedSubTitle(ClassInfo.TableName, 1)
    End Sub

End Class
