' Builds a VoIP settings panel whose audio device pickers and volume controls are data-bound to a
' CallCenter, and whose button panel registers or unregisters the account. The constructor fills
' each picker from the device list reported by the account's VaxControl. Button clicks change
' registration and call Initialize, which shows only the button matching the current status. The
' queue handlers send a three-digit tone sequence on the free line.
Imports DevExpress.XtraBars.Docking2010

Public Class uc_VoipSettings

    Private CallCenter As CallCenter


#Region "Sub New"

    Public Sub New(ByVal CallCenter As CallCenter)

        InitializeComponent()

        ' CallCenter must be stored before GetAudioTable runs, because the table is built from
        ' CallCenter.Account.VaxControl.
        Me.CallCenter = CallCenter

        With Me.dx_gle_In.Properties
            .DataSource = GetAudioTable(0)
            .ValueMember = "ID"
            .DisplayMember = "DESC"
        End With

        With Me.dx_gle_Out.Properties
            .DataSource = GetAudioTable(1)
            .ValueMember = "ID"
            .DisplayMember = "DESC"
        End With

        ' The bindings are added after DataSource is set, so the bound AudioIn and AudioOut values
        ' match ID rows already in the tables.
        Me.dx_gle_In.DataBindings.Add(New Binding("EditValue", Me.CallCenter, "AudioIn", False))
        Me.dx_gle_Out.DataBindings.Add(New Binding("EditValue", Me.CallCenter, "AudioOut", False))

        Me.dx_ztbc_In.DataBindings.Add(New Binding("EditValue", Me.CallCenter, "MicVol", False))
        Me.dx_ztbc_Out.DataBindings.Add(New Binding("EditValue", Me.CallCenter, "SpkVol", False))

        Me.WindowsUIButtonPanel.Buttons.AddRange(New WindowsUIButton() {Me.Connect, Me.Disconnect})

    End Sub

    ''' <summary>
    ''' Direction 0 lists input devices and 1 lists output devices; any other value returns the two
    ''' columns with no rows. With two input devices, Direction 0 gives three rows: ID -1 first,
    ''' then the two devices in the order the control reports them.
    ''' </summary>
    Private Function GetAudioTable(ByVal Direction As Int16) As DataTable

        Dim Entity As Int32
        Dim Description As String
        Dim Table As New DataTable()

        Table.Columns.Add("ID", GetType(Int16))
        Table.Columns.Add("DESC", GetType(String))

        Select Case Direction

            Case 0

                ' The row with ID -1 comes before the real devices, so it is the first entry in
                ' the list.
                Table.Rows.Add({-1, "Προεπιλογή"})

                For n As Int32 = 0 To Me.CallCenter.Account.VaxControl.GetAudioInDevTotal - 1
                    Entity = Me.CallCenter.Account.VaxControl.GetAudioInDevId(n)
                    Description = Me.CallCenter.Account.VaxControl.GetAudioInDevName(n)
                    Table.Rows.Add({Entity, Description})
                Next

            Case 1

                Table.Rows.Add({-1, "Προεπιλογή"})

                For n As Int32 = 0 To Me.CallCenter.Account.VaxControl.GetAudioOutDevTotal - 1
                    Entity = Me.CallCenter.Account.VaxControl.GetAudioOutDevId(n)
                    Description = Me.CallCenter.Account.VaxControl.GetAudioOutDevName(n)
                    Table.Rows.Add({Entity, Description})
                Next

        End Select

        Return Table

    End Function


#End Region

#Region "Property Settings"


    Private _Settings As WindowsUIButton

    Private ReadOnly Property Settings As WindowsUIButton
        Get
            If Object.Equals(Me._Settings, Nothing) Then
                Me._Settings = New WindowsUIButton With {.Caption = "Εργαλεία",
                                                       .Image = My.Resources.Images.Tools,
                                                       .Visible = True}
            End If
            Return Me._Settings
        End Get
    End Property


    Private _Connect As WindowsUIButton

    ''' <summary>
    ''' Creates the button on first access and returns the same instance after that. ButtonClick
    ''' relies on this because it matches buttons by reference with Is.
    ''' </summary>
    Public ReadOnly Property Connect As WindowsUIButton
        Get
            If Object.Equals(Me._Connect, Nothing) Then
                Me._Connect = New WindowsUIButton With {.Caption = "Σύνδεση",
                                                       .Image = My.Resources.Images.Connected,
                                                       .Visible = True}
            End If
            Return Me._Connect
        End Get
    End Property


    Private _Disconnect As WindowsUIButton

    Public ReadOnly Property Disconnect As WindowsUIButton
        Get
            If Object.Equals(Me._Disconnect, Nothing) Then
                Me._Disconnect = New WindowsUIButton With {.Caption = "Αποσύνδεση",
                                                       .Image = My.Resources.Images.Disconnected,
                                                       .Visible = True}
            End If
            Return Me._Disconnect
        End Get
    End Property


#End Region

    Public Sub Initialize()
        With Me.CallCenter.VoipSettings
            ' Exactly one button is visible. Right after Connect, the status is TryToRegister
            ' rather than Registered, so Connect stays shown until Initialize runs again.
            .Connect.Visible = Not Me.CallCenter.Account.Status = VaxStatus.Registered
            .Disconnect.Visible = Me.CallCenter.Account.Status = VaxStatus.Registered
        End With
    End Sub

    Private Sub WindowsUIButtonPanel_ButtonClick(ByVal sender As Object, ByVal e As ButtonEventArgs) Handles WindowsUIButtonPanel.ButtonClick

        If e.Button Is Me.Connect Then

            ' The status is set before RegisterToProxy is called, so Initialize sees TryToRegister
            ' and not the old status.
            Me.CallCenter.Account.Status = VaxStatus.TryToRegister

            Me.CallCenter.Account.VaxControl.RegisterToProxy(1800)

            Me.Initialize()

        ElseIf e.Button Is Me.Disconnect Then


            For Each Line As VoipLine In Me.CallCenter.Account.Lines

                ' The line's position in Lines serves as the line number for the VaxControl calls.
                Dim N As Int16 = Me.CallCenter.Account.Lines.IndexOf(Line)

                If Line.Parent.VaxControl.IsLineBusy(N) Then

                    ' A line is marked Standby only when Disconnect reports success. Lines that
                    ' are not busy keep their current status.
                    If Convert.ToBoolean(Line.Parent.VaxControl.Disconnect(N)) Then

                        Line.Status = VoipLineStatus.Standby

                    End If

                End If

            Next

            ' Every line is torn down before the account is unregistered.
            Me.CallCenter.Account.VaxControl.UnRegisterToProxy()

            Me.Initialize()

        End If

        ' Runs for every button click, whichever button was pressed.
        Me.CallCenter.Panel.HidePeekForm()

    End Sub

    Private Sub dx_sb_Queue_Connect_Click(sender As Object, e As EventArgs) Handles dx_sb_Queue_Connect.Click

        ' IndexOf returns -1 when FreeLine is not in Lines, and that -1 is then passed to every
        ' call below.
        Dim ID As Int32 = Me.CallCenter.Account.Lines.IndexOf(Me.CallCenter.Account.FreeLine)

        With Me.CallCenter.Account.VaxControl

            ' Inband DTMF is forced on only for these three digits and switched off again
            ' afterwards.
            .EnableForceInbandDTMF(ID)

            .DigitDTMF(ID, "*")
            .DigitDTMF(ID, "6")
            .DigitDTMF(ID, "2")

            .DisableForceInbandDTMF(ID)

        End With

    End Sub

    ''' <summary>
    ''' Matches the connect handler except for the last digit.
    ''' </summary>
    Private Sub dx_sb_Queue_Disconnect_Click(sender As Object, e As EventArgs) Handles dx_sb_Queue_Disconnect.Click

        Dim ID As Int32 = Me.CallCenter.Account.Lines.IndexOf(Me.CallCenter.Account.FreeLine)

        With Me.CallCenter.Account.VaxControl

            .EnableForceInbandDTMF(ID)

            .DigitDTMF(ID, "*")
            .DigitDTMF(ID, "6")
            .DigitDTMF(ID, "3")

            .DisableForceInbandDTMF(ID)

        End With


    End Sub

End Class
