' Dashboard designer bound to a stored Dashboard record whose Content holds the saved dashboard
' bytes.
Imports NortaVan.Data.PersistentObjects.Model
Imports DevExpress.XtraBars.Ribbon
Imports NortaVan.Core.General
Imports DevExpress.Utils
Imports System.IO
Public Class oDashboardDesigner
    Inherits DevExpress.DashboardWin.DashboardDesigner
    Private _Datasource As Dashboard

    Public ReadOnly Property Datasource As Dashboard
        Get
            Return _Datasource
        End Get
    End Property

#Region "Public Methods"
    ''' <summary>
    ''' The row is kept even when Content is Nothing; in that case nothing is loaded and the
    ''' designer keeps its current dashboard.
    ''' </summary>
    Public Sub Assign(Row As Dashboard)
        Me._Datasource = Row
        If Not Object.Equals(Datasource.Content, Nothing) Then
            Dim Array = CType(Datasource.Content, Byte())
            Dim ms As MemoryStream = New MemoryStream(Array)

            MyBase.LoadDashboard(ms)

        End If
    End Sub

    ''' <summary>
    ''' A ribbon is built only when none is attached, and it is then trimmed by hiding its third
    ''' page, the quick access toolbar and the application button. Custom SQL in the data source
    ''' wizard is enabled on every load.
    ''' </summary>
    Private Sub oDashboardDesigner_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Ετσι αποκτά κένο Ribbon από ότι Manager???
        If Object.Equals(MyBase.Ribbon, Nothing) Then
            MyBase.CreateRibbon()
            Ribbon.Pages(2).Visible = False
            Ribbon.ToolbarLocation = RibbonQuickAccessToolbarLocation.Hidden
            Ribbon.ShowApplicationButton = DefaultBoolean.False
        End If
        MyBase.DataSourceWizard.SqlWizardSettings.EnableCustomSql = True
    End Sub

#End Region

#Region "Contructors"

    Public Sub New()
        MyBase.New()
    End Sub
#End Region
End Class
