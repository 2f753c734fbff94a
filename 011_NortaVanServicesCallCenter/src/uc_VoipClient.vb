''' <summary>
''' Shows the controls for one VoIP line in a call-center panel: a button strip whose visible
''' buttons follow the line's status, a callers grid, and a tile view for picking a customer. Assign
''' sets the current line, chooses the page and calls InitButtons, which shows the buttons mapped to
''' that status in the table built by the constructor. Button clicks act on the line through its
''' parent's VaxControl, addressing it by its position in the parent's Lines. On success they write
''' call state and ring time to the line's LastCallRow and refresh the parent grid. Assign must run
''' before any click or view event, because every handler reads the current line.
''' </summary>
Public Class uc_VoipClient
    Sub New(ByVal CallCenter As CallCenter)
        InitializeComponent()
        ' CallCenter must be stored before the next statement. Reading Accept, Reject, HungUp,
        ' Dial, Hold or UnHold for the first time creates that button and reads
        ' CallCenter.UserRights to set its Enabled.
        Me.CallCenter = CallCenter

        ' Only these eight buttons go into the panel. InitButtons hides and shows only the panel's
        ' Buttons, so GoBack, Connect and Disconnect are never touched by it.
        WindowsUIButtonPanel.Buttons.AddRange(New DevExpress.XtraBars.Docking2010.WindowsUIButton() {NewContact, Accept, Reject, Dial, HungUp, Hold, UnHold, Keyboard})

        ' Each entry lists the buttons visible for one status. InitButtons indexes this with the
        ' current status, so a status without an entry throws KeyNotFoundException there.
        ' Standby's empty array leaves every button hidden.
        _InitLineCollection = New Dictionary(Of VoipLineStatus, Object())
        _InitLineCollection.Add(VoipLineStatus.Standby, New Object() {})
        _InitLineCollection.Add(VoipLineStatus.Ringing, New Object() {Accept, Reject, NewContact})
        _InitLineCollection.Add(VoipLineStatus.Connecting, New Object() {HungUp})
        _InitLineCollection.Add(VoipLineStatus.Connected, New Object() {HungUp, Hold})
        _InitLineCollection.Add(VoipLineStatus.Paused, New Object() {HungUp, UnHold})


    End Sub

    Private CallCenter As CallCenter
    Private _InitLineCollection As Dictionary(Of VoipLineStatus, Object())
    ''' <summary>
    ''' Set only by Assign. The handlers, InitButtons and CallCenterControl all read it.
    ''' </summary>
    Private _CurrentLine As VoipLine
    Protected Friend ReadOnly Property CurrentLine As VoipLine
        Get
            Return _CurrentLine
        End Get
    End Property

    ''' <summary>
    ''' For Ringing, Connecting and Connected, the grid gets the callers for the line's UserName and
    ''' page 0 is shown. For Paused and Standby, page 1 is shown. Any other status keeps the current
    ''' page. InitButtons then runs with the new status, so the button strip matches the line passed
    ''' in last.
    ''' </summary>
    Sub Assign(ByVal Line As VoipLine, Optional ByVal Contact As DevExpress.Xpo.XPCustomObject = Nothing)
        _CurrentLine = Line
        Select Case Line.Status
            Case VoipLineStatus.Connected, VoipLineStatus.Connecting, VoipLineStatus.Ringing
                GridControl.DataSource = Line.GetCallers(Line.UserName)
                dx_NavFrame.SelectedPageIndex = 0
            Case VoipLineStatus.Paused, VoipLineStatus.Standby
                dx_NavFrame.SelectedPageIndex = 1
        End Select

        InitButtons()
    End Sub

    ''' <summary>
    ''' Buttons are matched by reference against the cached instances from the properties below, and
    ''' each branch exits after handling its button.
    ''' </summary>
    Private Sub WindowsUIButtonPanel_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles WindowsUIButtonPanel.ButtonClick

        ' The keypad shares page 1 with the page Assign picks for Paused and Standby lines.
        If e.Button Is Me.Keyboard Then
            dx_NavFrame.SelectedPageIndex = 1
            Exit Sub
        End If

        If e.Button Is Me.GoBack Then

            Exit Sub
        End If

        If e.Button Is Me.Accept Then
            Dim thisLine As VoipLine
            ' Before answering, every other busy line on the same parent is put on hold. Each
            ' line's position in Lines is used as its VaxControl line index, so only the answered
            ' call stays live.
            For Each line As VoipLine In CurrentLine.Parent.Lines
                If Not object.Equals(line, Me.CurrentLine) Then
                    If line.IsLineBusy Then
                        line.Parent.VaxControl.HoldLine(line.Parent.Lines.IndexOf(line))
                    End If
                End If
            Next
            If Not object.Equals(CurrentLine, Nothing) Then
                Dim Index As Short = CurrentLine.Parent.Lines.IndexOf(CurrentLine)
                ' The call is accepted on the line's index with its CallID and the call center's
                ' audio devices. If AcceptCall returns False, nothing is recorded and no error
                ' message is shown.
                If CurrentLine.Parent.VaxControl.AcceptCall(Index, CurrentLine.CallID, Me.CallCenter.AudioIn, Me.CallCenter.AudioOut) Then
                    With CurrentLine
                        Dim StartTime As DateTime = .LastCallRow.GetMemberValue("DoDate")
                        Dim Offset As TimeSpan = DateTime.Now - StartTime
                        ' Ring time is stored as a DateTime offset from 1970-01-01 by the time
                        ' elapsed since DoDate. For example, DoDate 10:00:00 answered at 10:00:25
                        ' gives 1970-01-01 00:00:25.
                        Dim RingTime As DateTime = New DateTime(1970, 1, 1).Add(Offset)

                        .LastCallRow.SetMemberValue("CallState", CallState.Answered)
                        .LastCallRow.SetMemberValue("RingTime", RingTime)
                        .LastCallRow.Save()
                        ' Status is set after the row is saved, then the parent's grid is
                        ' refreshed so its list shows the new call state.
                        .Status = VoipLineStatus.Connected

                        .Parent.Parent.Grid.RefreshDataSource()
                    End With
                End If
            End If

            thisLine = Me.CallCenter.CurrentLine

            Exit Sub
        End If

        If e.Button Is Me.Reject Then
            Dim thisLine As VoipLine = Me.CallCenter.CurrentLine
            ' Rejection addresses the call by CallID, while accept, disconnect and hold use the
            ' line index.
            If _CurrentLine.Parent.VaxControl.RejectCall(_CurrentLine.CallID) Then
                With _CurrentLine
                    Dim StartTime As DateTime = .LastCallRow.GetMemberValue("DoDate")
                    Dim Offset As TimeSpan = DateTime.Now - StartTime
                    Dim RingTime As DateTime = New DateTime(1970, 1, 1).Add(Offset)

                    .LastCallRow.SetMemberValue("CallState", CallState.Rejected)
                    .LastCallRow.SetMemberValue("RingTime", RingTime)
                    .LastCallRow.Save()

                    ' CleanData runs before the status returns to Standby, so the line is cleared
                    ' when it goes idle.
                    .CleanData()
                    .Status = VoipLineStatus.Standby

                    .Parent.Parent.Grid.RefreshDataSource()
                End With

            Else
                Me.CallCenter.Account.ShowErrorMsg()
            End If

            Exit Sub
        End If

        If e.Button Is Me.HungUp Then
            Dim Index As Integer = _CurrentLine.Parent.Lines.IndexOf(_CurrentLine)
            Dim thisLine As VoipLine
            ' Disconnect addresses the line by its index in the parent's Lines. On failure the
            ' account's error message is shown and the row is left unchanged.
            If _CurrentLine.Parent.VaxControl.Disconnect(Index) Then
                With _CurrentLine
                    Dim StartTime As DateTime = .LastCallRow.GetMemberValue("DoDate")
                    Dim Offset As TimeSpan = DateTime.Now - StartTime
                    Dim RingTime As DateTime = New DateTime(1970, 1, 1).Add(Offset)

                    ' Only calls that were never answered become Rejected; answered calls keep
                    ' Answered. RingTime is then rewritten with the time from DoDate to hang-up,
                    ' replacing the value written at accept. For example, DoDate 10:00:00,
                    ' answered at 10:00:25 and hung up at 10:05:00 stores 1970-01-01 00:05:00.
                    If Not (.LastCallRow.GetMemberValue("CallState") = CallState.Answered) Then
                        .LastCallRow.SetMemberValue("CallState", CallState.Rejected)
                    End If
                    .LastCallRow.SetMemberValue("RingTime", RingTime)
                    .LastCallRow.Save()

                    .CleanData()
                    .Status = VoipLineStatus.Standby

                    .Parent.Parent.Grid.RefreshDataSource()
                End With
            Else
                Me.CallCenter.Account.ShowErrorMsg()
            End If

            thisLine = Me.CallCenter.CurrentLine

            Exit Sub
        End If

        If e.Button Is Me.Hold Then
            Dim Index As Short = _CurrentLine.Parent.Lines.IndexOf(_CurrentLine)
            ' This branch only asks VaxControl to hold. The line's Status and the visible buttons
            ' are not changed here.
            If _CurrentLine.Parent.VaxControl.HoldLine(Index) Then
            Else
                Me.CallCenter.Account.ShowErrorMsg()
            End If

            Dim thisLine As VoipLine = Me.CallCenter.CurrentLine
            Exit Sub
        End If

        If e.Button Is Me.UnHold Then
            Dim Index As Short = _CurrentLine.Parent.Lines.IndexOf(_CurrentLine)
            ' As with Hold, only VaxControl is called. Status and buttons are left as they were.
            If _CurrentLine.Parent.VaxControl.UnHoldLine(Index) Then
            Else
                Me.CallCenter.Account.ShowErrorMsg()
            End If


            Dim thisLine As VoipLine = Me.CallCenter.CurrentLine
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' There is no Handles clause, so this runs only for a view attached with AddHandler. A
    ''' double-click on a row links the focused row as the Customer of the line's LastCallRow and
    ''' saves it. It then passes the row to SetCurrentCustomer and closes the peek form. Any
    ''' exception is swallowed.
    ''' </summary>
    Private Sub View_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' The sender must be an AdvBandedGridView; any other view throws InvalidCastException,
            ' which the empty Catch swallows.
            Dim view As DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            Dim pt As Point = view.GridControl.PointToClient(Control.MousePosition)
            Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = CType(view, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView).CalcHitInfo(pt)

            ' Double-clicks on headers, bands or empty space fail this hit test and change
            ' nothing.
            If info.InRow OrElse info.InRowCell Then

                Dim row As Object = view.GetFocusedRow

                With _CurrentLine.LastCallRow
                    .SetMemberValue("Customer", row)
                    .Save()
                End With


                'Set Current Customer
                CallCenterControl.SetCurrentCustomer(row)

                _CurrentLine.Parent.Parent.Panel.HidePeekForm()


            End If

        Catch ex As Exception
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' A single click passes the row's OID, looked up late-bound, to SetCurrentCustomer, whereas a
    ''' double-click passes the row object itself. Neither tile handler updates LastCallRow.
    ''' Exceptions, such as a Nothing row, are swallowed.
    ''' </summary>
    Private Sub TileView_ItemClick(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemClickEventArgs) Handles TileView.ItemClick
        Try
            Dim row As Object = TileView.GetRow(e.Item.RowHandle)

            CallCenterControl.SetCurrentCustomer(row.OID)
            _CurrentLine.Parent.Parent.Panel.HidePeekForm()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub TileView_ItemDoubleClick(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemClickEventArgs) Handles TileView.ItemDoubleClick
        Try
            Dim row As Object = TileView.GetRow(e.Item.RowHandle)

            CallCenterControl.SetCurrentCustomer(row)
            _CurrentLine.Parent.Parent.Panel.HidePeekForm()

        Catch ex As Exception
        Finally
        End Try
    End Sub


    ''' <summary>
    ''' Walks four Parent levels up from the current line and returns the result late-bound. With no
    ''' line assigned this throws NullReferenceException, which the calling handlers catch.
    ''' </summary>
    Private ReadOnly Property CallCenterControl As Object
        Get
            Return _CurrentLine.Parent.Parent.Panel.Parent.Parent
        End Get
    End Property

    Private _Connect As DevExpress.XtraBars.Docking2010.WindowsUIButton
    ''' <summary>
    ''' Each button property creates its button on first read and caches it in its backing field.
    ''' Every later read returns the same instance, which the constructor's table and the reference
    ''' checks in the click handler rely on.
    ''' </summary>
    Private ReadOnly Property Connect As DevExpress.XtraBars.Docking2010.WindowsUIButton
        Get
            If object.Equals(_Connect, Nothing) Then
                _Connect = New DevExpress.XtraBars.Docking2010.WindowsUIButton
                With _Connect
                    .Caption = "Σύνδεση"
                    .Image = My.Resources.Images.Connected
                    .Visible = True
                End With

                _Connect.Enabled = True
            End If
            Return _Connect
        End Get
    End Property

    Private _Disconnect As DevExpress.XtraBars.Docking2010.WindowsUIButton
    Private ReadOnly Property Disconnect As DevExpress.XtraBars.Docking2010.WindowsUIButton
        Get
            If object.Equals(_Disconnect, Nothing) Then
                _Disconnect = New DevExpress.XtraBars.Docking2010.WindowsUIButton
                With _Disconnect
                    .Caption = "Σύνδεση"
                    .Image = My.Resources.Images.Disconnected
                    .Visible = True
                End With

                _Disconnect.Enabled = True
            End If
            Return _Disconnect
        End Get
    End Property

    Private _Accept As DevExpress.XtraBars.Docking2010.WindowsUIButton
    Private ReadOnly Property Accept As DevExpress.XtraBars.Docking2010.WindowsUIButton
        Get
            If object.Equals(_Accept, Nothing) Then
                _Accept = New DevExpress.XtraBars.Docking2010.WindowsUIButton
                With _Accept
                    .Caption = "Απάντηση"
                    .Image = My.Resources.Images.AcceptCall
                    .Visible = False
                End With

                ' Enabled is fixed from the user's rights when the button is created; later reads
                ' do not recheck them.
                _Accept.Enabled = Me.CallCenter.UserRights.Contains(VoipRights.AcceptCall)
            End If
            Return _Accept
        End Get
    End Property

    Private _Reject As DevExpress.XtraBars.Docking2010.WindowsUIButton
    Private ReadOnly Property Reject As DevExpress.XtraBars.Docking2010.WindowsUIButton
        Get
            If object.Equals(_Reject, Nothing) Then
                _Reject = New DevExpress.XtraBars.Docking2010.WindowsUIButton
                With _Reject
                    .Caption = "Απόρριψη"
                    .Image = My.Resources.Images.call_end
                    .Visible = False
                End With

                _Reject.Enabled = Me.CallCenter.UserRights.Contains(VoipRights.RejectCall)
            End If
            Return _Reject
        End Get
    End Property

    Private _HungUp As DevExpress.XtraBars.Docking2010.WindowsUIButton
    Private ReadOnly Property HungUp As DevExpress.XtraBars.Docking2010.WindowsUIButton
        Get
            If object.Equals(_HungUp, Nothing) Then
                _HungUp = New DevExpress.XtraBars.Docking2010.WindowsUIButton
                With _HungUp
                    .Caption = "Τερματισμός"
                    .Image = My.Resources.Images.call_end
                    .Visible = False
                End With

                ' Comparison binds tighter than OrElse, so this is AcceptCall OrElse (Me.Enabled =
                ' has MakeCall). For example, without AcceptCall, an enabled control with MakeCall
                ' gives True, and an enabled control without it gives False.
                _HungUp.Enabled = Me.CallCenter.UserRights.Contains(VoipRights.AcceptCall) OrElse Me.Enabled = Me.CallCenter.UserRights.Contains(VoipRights.MakeCall)
            End If
            Return _HungUp
        End Get
    End Property

    Private _Dial As DevExpress.XtraBars.Docking2010.WindowsUIButton
    Private ReadOnly Property Dial As DevExpress.XtraBars.Docking2010.WindowsUIButton
        Get
            If object.Equals(_Dial, Nothing) Then
                _Dial = New DevExpress.XtraBars.Docking2010.WindowsUIButton
                With _Dial
                    .Caption = "Κλήση"
                    .Image = My.Resources.Images.AcceptCall
                    .Visible = False
                End With

                ' The first = assigns and the second compares. Enabled becomes True when the
                ' control's own Enabled equals whether MakeCall is granted. For example, an
                ' enabled control without MakeCall gives False, and a disabled one without it
                ' gives True.
                _Dial.Enabled = Me.Enabled = Me.CallCenter.UserRights.Contains(VoipRights.MakeCall)
            End If
            Return _Dial
        End Get
    End Property

    Private _Keyboard As DevExpress.XtraBars.Docking2010.WindowsUIButton
    Private ReadOnly Property Keyboard As DevExpress.XtraBars.Docking2010.WindowsUIButton
        Get
            ' Keyboard, NewContact and GoBack never set Enabled, so they keep the button's
            ' default.
            If object.Equals(_Keyboard, Nothing) Then
                _Keyboard = New DevExpress.XtraBars.Docking2010.WindowsUIButton
                With _Keyboard
                    .Caption = "Πλήκτρα"
                    .Image = My.Resources.Images.dialpad
                    .Visible = False
                End With
            End If
            Return _Keyboard
        End Get
    End Property


    Private _Hold As DevExpress.XtraBars.Docking2010.WindowsUIButton
    Private ReadOnly Property Hold As DevExpress.XtraBars.Docking2010.WindowsUIButton
        Get
            If object.Equals(_Hold, Nothing) Then
                _Hold = New DevExpress.XtraBars.Docking2010.WindowsUIButton
                With _Hold
                    .Caption = "Παύση"
                    .Image = My.Resources.Images.pause
                    .Visible = False
                End With

                ' Same expression as HungUp: AcceptCall OrElse (Me.Enabled = has MakeCall).
                _Hold.Enabled = Me.CallCenter.UserRights.Contains(VoipRights.AcceptCall) OrElse Me.Enabled = Me.CallCenter.UserRights.Contains(VoipRights.MakeCall)
            End If
            Return _Hold
        End Get
    End Property

    Private _UnHold As DevExpress.XtraBars.Docking2010.WindowsUIButton
    Private ReadOnly Property UnHold As DevExpress.XtraBars.Docking2010.WindowsUIButton
        Get
            If object.Equals(_UnHold, Nothing) Then
                _UnHold = New DevExpress.XtraBars.Docking2010.WindowsUIButton
                With _UnHold
                    .Caption = "Συνέχιση"
                    .Image = My.Resources.Images.play
                    .Visible = False
                End With

                ' Same rule as Hold and HungUp, evaluated once when the button is first read.
                _UnHold.Enabled = Me.CallCenter.UserRights.Contains(VoipRights.AcceptCall) OrElse Me.Enabled = Me.CallCenter.UserRights.Contains(VoipRights.MakeCall)
            End If
            Return _UnHold
        End Get
    End Property

    Private _NewContact As DevExpress.XtraBars.Docking2010.WindowsUIButton
    Private ReadOnly Property NewContact As DevExpress.XtraBars.Docking2010.WindowsUIButton
        Get
            If object.Equals(_NewContact, Nothing) Then
                _NewContact = New DevExpress.XtraBars.Docking2010.WindowsUIButton
                With _NewContact
                    .Caption = "Νέος"
                    .Image = My.Resources.Images.user_add
                    .Visible = False
                End With

            End If
            Return _NewContact
        End Get
    End Property

    Private _GoBack As DevExpress.XtraBars.Docking2010.WindowsUIButton
    Private ReadOnly Property GoBack As DevExpress.XtraBars.Docking2010.WindowsUIButton
        Get
            If object.Equals(_GoBack, Nothing) Then
                _GoBack = New DevExpress.XtraBars.Docking2010.WindowsUIButton
                With _GoBack
                    .Caption = "Ιστορικό"
                    .Image = My.Resources.Images.History
                    .Visible = False
                End With

            End If
            Return _GoBack
        End Get
    End Property

    ''' <summary>
    ''' Does nothing until a line is assigned. Every panel button is hidden, then those listed for
    ''' the line's status are shown. Layout is suspended around both loops so the panel rearranges
    ''' only once.
    ''' </summary>
    Protected Friend Sub InitButtons()
        If Not object.Equals(_CurrentLine, Nothing) Then
            Me.WindowsUIButtonPanel.SuspendLayout()
            For Each item As DevExpress.XtraBars.Docking2010.WindowsUIButton In WindowsUIButtonPanel.Buttons
                item.Visible = False
            Next
            ' The lists hold Object, so Visible is set late-bound on each button.
            For Each button As Object In _InitLineCollection(_CurrentLine.Status)
                button.Visible = True
            Next
            Me.WindowsUIButtonPanel.ResumeLayout()

            ' Update forces the panel to repaint now rather than waiting for the next paint
            ' message.
            Me.WindowsUIButtonPanel.Update()

        End If

    End Sub


End Class
