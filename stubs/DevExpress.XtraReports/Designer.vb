' Stand-in for the report designer: a plain window listing the report's bands and labels with a property grid, whose Open/Save/Close commands go through the command handlers the code adds.
Imports System.IO
Imports DevExpress.XtraReports.UI

Namespace DevExpress.XtraReports.UserDesigner

    Public Enum ReportCommand
        None = 0
        NewReport
        OpenFile
        SaveFile
        SaveFileAs
        SaveAll
        Closing
        [Exit]
        AddLabel
    End Enum

    Public Enum ReportState
        None = 0
        Opening
        Opened
        Changed
        Saved
        Closing
    End Enum

    Public Interface ICommandHandler
        Sub HandleCommand(command As ReportCommand, args As Object())
        Function CanHandleCommand(command As ReportCommand, ByRef useNextHandler As Boolean) As Boolean
    End Interface

    Public Class DesignerLoadedEventArgs
        Inherits EventArgs
        Public Sub New(designerHost As Object)
            Me.DesignerHost = designerHost
        End Sub
        ''' <summary>
        ''' In this stub the design panel sets DesignerHost to the open report, and the property is
        ''' typed Object. In DevExpress, DesignerHost is the designer's IDesignerHost, not the
        ''' report.
        ''' </summary>
        Public ReadOnly Property DesignerHost As Object
    End Class

    ''' <summary>The report being designed: a tree of its bands and labels beside a property grid.</summary>
    Public Class XRDesignPanel
        Inherits UserControl

        Private ReadOnly _tree As New TreeView With {.Dock = DockStyle.Left, .Width = 260, .HideSelection = False}
        Private ReadOnly _grid As New PropertyGrid With {.Dock = DockStyle.Fill}

        Public Event DesignerHostLoaded As EventHandler(Of DesignerLoadedEventArgs)
        Public Event ReportStateChanged As EventHandler

        Private _state As ReportState = ReportState.None

        Public Sub New()
            Controls.Add(_grid)
            Controls.Add(_tree)
            AddHandler _tree.AfterSelect, Sub(s, e) _grid.SelectedObject = e.Node.Tag
            AddHandler _grid.PropertyValueChanged, Sub(s, e)
                                                       ReportState = ReportState.Changed
                                                       RefreshTree()
                                                   End Sub
        End Sub

        Public Property Report As XtraReport
        Public Property FileName As String

        Public Property ReportState As ReportState
            Get
                Return _state
            End Get
            Set(value As ReportState)
                _state = value
                RaiseEvent ReportStateChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Sub OpenReport(report As XtraReport)
            Me.Report = If(report, New XtraReport())
            If Not Me.Report.Bands.Any() Then Me.Report.GetOrAddBand(Of DetailBand)()
            RefreshTree()
            ReportState = ReportState.Opened
        End Sub

        Public Sub OpenReport(fileName As String)
            Dim r As New XtraReport()
            r.LoadLayout(fileName)
            Me.FileName = fileName
            OpenReport(r)
        End Sub

        Friend Sub RaiseLoaded()
            RaiseEvent DesignerHostLoaded(Me, New DesignerLoadedEventArgs(Report))
        End Sub

        Friend Sub RefreshTree()
            _tree.BeginUpdate()
            _tree.Nodes.Clear()
            If Report IsNot Nothing Then
                Dim root = _tree.Nodes.Add(If(String.IsNullOrEmpty(Report.Name), "Report", Report.Name))
                root.Tag = Report
                For Each b In Report.Bands
                    Dim bn = root.Nodes.Add(b.GetType().Name)
                    bn.Tag = b
                    For Each c In b.Controls
                        bn.Nodes.Add(New TreeNode(If(String.IsNullOrEmpty(c.Name), c.Text, c.Name)) With {.Tag = c})
                    Next
                Next
                root.ExpandAll()
            End If
            _tree.EndUpdate()
        End Sub

        ''' <summary>Adds a label to the selected band (the detail band when none is selected).</summary>
        Friend Sub AddLabel()
            If Report Is Nothing Then Return
            Dim band = TryCast(_tree.SelectedNode?.Tag, Band)
            If band Is Nothing OrElse TypeOf band Is XtraReportBase Then band = Report.GetOrAddBand(Of DetailBand)()
            Dim label As New XRLabel With {.Name = "label" & (Report.AllControls(Of XRLabel)().Count() + 1), .Text = "[Field]",
                                           .LocationF = New PointF(0, band.Controls.Count * 25)}
            band.Controls.Add(label)
            ReportState = ReportState.Changed
            RefreshTree()
        End Sub

        Public Sub SaveReport(fileName As String)
            Report.SaveLayout(fileName)
            Me.FileName = fileName
            ReportState = ReportState.Saved
        End Sub
    End Class

    ''' <summary>Runs the designer's commands: the handlers the code adds first, in the order added, then the plain defaults.</summary>
    Public Class XRDesignMdiController
        Private ReadOnly _handlers As New List(Of ICommandHandler)

        Friend Sub New(form As Form, panel As XRDesignPanel)
            Me.Form = form
            Me.ActiveDesignPanel = panel
        End Sub

        Public ReadOnly Property Form As Form
        Public ReadOnly Property ActiveDesignPanel As XRDesignPanel

        Public Sub AddCommandHandler(handler As ICommandHandler)
            _handlers.Insert(0, handler)
        End Sub

        Public Sub RemoveCommandHandler(handler As ICommandHandler)
            _handlers.Remove(handler)
        End Sub

        Public Sub ExecCommand(command As ReportCommand, Optional args As Object() = Nothing)
            For Each h In _handlers.ToList()
                Dim useNext As Boolean = True
                If h.CanHandleCommand(command, useNext) Then
                    h.HandleCommand(command, If(args, New Object() {}))
                    If Not useNext Then Return
                End If
            Next
            DefaultCommand(command)
        End Sub

        ''' <summary>
        ''' Only AddLabel, OpenFile, SaveFile, SaveFileAs and Closing have a default here.
        ''' NewReport, SaveAll and Exit match no case and do nothing in this stub, whereas the
        ''' DevExpress designer carries out these commands itself.
        ''' </summary>
        Private Sub DefaultCommand(command As ReportCommand)
            Dim panel = ActiveDesignPanel
            Select Case command
                Case ReportCommand.AddLabel
                    panel.AddLabel()
                Case ReportCommand.OpenFile
                    Using d As New OpenFileDialog With {.Filter = "Report layouts (*.repx)|*.repx|All files|*.*"}
                        If d.ShowDialog(Form) = DialogResult.OK Then panel.OpenReport(d.FileName)
                    End Using
                Case ReportCommand.SaveFile, ReportCommand.SaveFileAs
                    Dim target = panel.FileName
                    If command = ReportCommand.SaveFileAs OrElse String.IsNullOrEmpty(target) Then
                        Using d As New SaveFileDialog With {.Filter = "Report layouts (*.repx)|*.repx", .FileName = If(target, "")}
                            If d.ShowDialog(Form) <> DialogResult.OK Then Return
                            target = d.FileName
                        End Using
                    End If
                    panel.SaveReport(target)
                Case ReportCommand.Closing
                    Form.Close()
            End Select
        End Sub
    End Class

    ''' <summary>The designer window: a tool strip over the design panel.</summary>
    Public Class XRDesignFormEx
        Inherits Form

        Private ReadOnly _panel As New XRDesignPanel With {.Dock = DockStyle.Fill}
        Private ReadOnly _controller As XRDesignMdiController

        Public Sub New()
            Text = If(DevExpress.XtraReports.Localization.ReportLocalizer.Active.GetLocalizedString(DevExpress.XtraReports.Localization.ReportStringId.DesignerFormCaption), "Report Designer")
            Width = 900
            Height = 650
            StartPosition = FormStartPosition.CenterParent
            _controller = New XRDesignMdiController(Me, _panel)
            Dim bar As New ToolStrip()
            For Each c In {ReportCommand.OpenFile, ReportCommand.SaveFile, ReportCommand.SaveFileAs, ReportCommand.AddLabel, ReportCommand.Closing}
                Dim command = c
                bar.Items.Add(New ToolStripButton(command.ToString(), Nothing, Sub() _controller.ExecCommand(command)))
            Next
            Controls.Add(_panel)
            Controls.Add(bar)
            AddHandler Shown, Sub() _panel.RaiseLoaded()
        End Sub

        Public ReadOnly Property DesignPanel As XRDesignPanel
            Get
                Return _panel
            End Get
        End Property

        Public ReadOnly Property ActiveDesignPanel As XRDesignPanel
            Get
                Return _panel
            End Get
        End Property

        Public ReadOnly Property DesignMdiController As XRDesignMdiController
            Get
                Return _controller
            End Get
        End Property

        Public Property FileName As String
            Get
                Return _panel.FileName
            End Get
            Set(value As String)
                _panel.FileName = value
            End Set
        End Property

        Public Sub OpenReport(report As XtraReport)
            _panel.OpenReport(report)
        End Sub

        Public Sub OpenReport(fileName As String)
            _panel.OpenReport(fileName)
        End Sub
    End Class

    ''' <summary>
    ''' In this stub the ribbon form is the tool-strip form under another name. In DevExpress,
    ''' XRDesignRibbonForm is a separate ribbon-based form, not a subclass of XRDesignFormEx.
    ''' </summary>
    Public Class XRDesignRibbonForm
        Inherits XRDesignFormEx
    End Class

End Namespace
