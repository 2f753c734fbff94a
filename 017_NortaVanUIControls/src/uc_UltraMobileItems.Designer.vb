<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uc_UltraMobileItems
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.col_OID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_Appointment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_Seazon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_Collaborator = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_Code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_Service = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_Repairs = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_Remarks = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_Canceled = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_Keeping = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_Category = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_Color = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.col_Size = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl
        '
        Me.GridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl.Location = New System.Drawing.Point(0, 0)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(1000, 350)
        Me.GridControl.TabIndex = 1
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.col_OID, Me.col_Appointment, Me.col_Seazon, Me.col_Collaborator, Me.col_Code, Me.col_Service, Me.col_Repairs, Me.col_Remarks, Me.col_Canceled, Me.col_Keeping, Me.col_Category, Me.col_Color, Me.col_Size})
        Me.GridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.AlignGroupSummaryInGroupRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsSelection.CheckBoxSelectorColumnWidth = 25
        Me.GridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView.OptionsSelection.MultiSelect = True
        Me.GridView.OptionsSelection.ShowCheckBoxSelectorInGroupRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView.OptionsView.ShowFooter = True
        Me.GridView.OptionsView.ShowGroupedColumns = True
        Me.GridView.OptionsView.ShowGroupPanel = False
        Me.GridView.RowHeight = 25
        '
        'col_OID
        '
        Me.col_OID.Caption = "Κλειδί"
        Me.col_OID.FieldName = "OID"
        Me.col_OID.Name = "col_OID"
        '
        'col_Appointment
        '
        Me.col_Appointment.Caption = "Ραντεβού"
        Me.col_Appointment.FieldName = "Appointment"
        Me.col_Appointment.Name = "col_Appointment"
        '
        'col_Seazon
        '
        Me.col_Seazon.Caption = "Σεζόν"
        Me.col_Seazon.FieldName = "Seazon"
        Me.col_Seazon.Name = "col_Seazon"
        Me.col_Seazon.Visible = True
        Me.col_Seazon.VisibleIndex = 0
        Me.col_Seazon.Width = 65
        '
        'col_Collaborator
        '
        Me.col_Collaborator.Caption = "Συνεργάτης"
        Me.col_Collaborator.FieldName = "Collaborator"
        Me.col_Collaborator.Name = "col_Collaborator"
        Me.col_Collaborator.Visible = True
        Me.col_Collaborator.VisibleIndex = 1
        Me.col_Collaborator.Width = 65
        '
        'col_Code
        '
        Me.col_Code.Caption = "Κωδικός"
        Me.col_Code.FieldName = "Code"
        Me.col_Code.Name = "col_Code"
        Me.col_Code.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "Code", "{0}")})
        Me.col_Code.Visible = True
        Me.col_Code.VisibleIndex = 2
        Me.col_Code.Width = 67
        '
        'col_Service
        '
        Me.col_Service.Caption = "Εργασία"
        Me.col_Service.FieldName = "Service"
        Me.col_Service.Name = "col_Service"
        Me.col_Service.Visible = True
        Me.col_Service.VisibleIndex = 5
        Me.col_Service.Width = 88
        '
        'col_Repairs
        '
        Me.col_Repairs.Caption = "Επισκευές"
        Me.col_Repairs.FieldName = "Repairs"
        Me.col_Repairs.Name = "col_Repairs"
        Me.col_Repairs.Visible = True
        Me.col_Repairs.VisibleIndex = 7
        Me.col_Repairs.Width = 124
        '
        'col_Remarks
        '
        Me.col_Remarks.Caption = "Παρατηρήσεις"
        Me.col_Remarks.FieldName = "Remarks"
        Me.col_Remarks.Name = "col_Remarks"
        Me.col_Remarks.Visible = True
        Me.col_Remarks.VisibleIndex = 8
        Me.col_Remarks.Width = 258
        '
        'col_Canceled
        '
        Me.col_Canceled.Caption = "Ακυρωμένο"
        Me.col_Canceled.FieldName = "Canceled"
        Me.col_Canceled.Name = "col_Canceled"
        Me.col_Canceled.Visible = True
        Me.col_Canceled.VisibleIndex = 9
        Me.col_Canceled.Width = 64
        '
        'col_Keeping
        '
        Me.col_Keeping.Caption = "Φύλαξη"
        Me.col_Keeping.FieldName = "Keeping"
        Me.col_Keeping.Name = "col_Keeping"
        Me.col_Keeping.Visible = True
        Me.col_Keeping.VisibleIndex = 6
        Me.col_Keeping.Width = 56
        '
        'col_Category
        '
        Me.col_Category.Caption = "Κατηγορία"
        Me.col_Category.FieldName = "Category"
        Me.col_Category.Name = "col_Category"
        Me.col_Category.Visible = True
        Me.col_Category.VisibleIndex = 3
        Me.col_Category.Width = 104
        '
        'col_Color
        '
        Me.col_Color.Caption = "Χρώμα"
        Me.col_Color.FieldName = "Color"
        Me.col_Color.Name = "col_Color"
        Me.col_Color.Width = 66
        '
        'col_Size
        '
        Me.col_Size.Caption = "Μέγεθος"
        Me.col_Size.FieldName = "Size"
        Me.col_Size.Name = "col_Size"
        Me.col_Size.Visible = True
        Me.col_Size.VisibleIndex = 4
        Me.col_Size.Width = 91
        '
        'uc_UltraMobileItems
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridControl)
        Me.Name = "uc_UltraMobileItems"
        Me.Size = New System.Drawing.Size(1000, 350)
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents col_OID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_Appointment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_Code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_Service As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_Repairs As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_Remarks As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_Canceled As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_Keeping As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_Category As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_Color As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_Size As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_Seazon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents col_Collaborator As DevExpress.XtraGrid.Columns.GridColumn

End Class
