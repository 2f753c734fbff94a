Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraBars.Docking2010

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Public Class oDocumentManager
    Inherits DocumentManager

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
    End Sub

    Public Sub New()
        MyBase.New
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Takes the owner's component container. InitializeComponent still runs after the base
    ''' constructor, as in the parameterless one.
    ''' </summary>
    Public Sub New(Container As ComponentModel.IContainer, Optional ApplicationType As Object = Nothing)
        MyBase.New(Container)
        InitializeComponent()


    End Sub

End Class
