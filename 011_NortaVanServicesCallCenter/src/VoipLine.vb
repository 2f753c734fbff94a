' Models one phone line of a VoIP account and keeps a line button on the owner's panel in step
' with the line's state. Setting Status refreshes the button and, on Ringing, records a
' call-history row at most once per CallID, keeping it in LastCallRow. History rows and customers
' are built by reflection from the owner's data assembly and committed at once. Callers are
' matched by the last ten digits across six phone fields, and an unknown number may yield a new
' customer. Line queries go to Parent.VaxControl, which receives the line's position in
' Parent.Lines.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports NortaVan.Data.BaseObjects
Imports DA = NortaVan.Data.BaseObjects

Public Class VoipLine

  Private _Parent As VoipAccount
  ''' <summary>
  ''' The constructor writes this field directly, so no button refresh or history row is produced at
  ''' construction.
  ''' </summary>
  Public _Status As VoipLineStatus = VoipLineStatus.Unknown

  Sub New(ByVal Parent As VoipAccount)

    Me._Parent = Parent
    ' Set before Button is first read on the next line, so the lazily built button starts with the
    ' Waiting image.
    Me._Status = VoipLineStatus.Standby
    Parent.Parent.Panel.Buttons.Insert(0, Button)

  End Sub

#Region "Propertys"

  Public ReadOnly Property Parent As VoipAccount
    Get
      Return Me._Parent
    End Get
  End Property

  ''' <summary>
  ''' The setter stores the value first because Icon and Caption read the new status when the button
  ''' is refreshed.
  ''' </summary>
  Public Property Status As VoipLineStatus
    Get
      Return Me._Status
    End Get
    Set(ByVal value As VoipLineStatus)

      Me._Status = value
      Me.Parent.Parent.VoipClient.InitButtons()
      Button.Image = Icon
      Button.Caption = Caption
      Select Case _Status
        Case VoipLineStatus.Ringing
          ' A repeated Ringing for the same CallID keeps the existing row; a different CallID, or
          ' no row yet, creates and commits a new one.
          If Object.Equals(LastCallRow, Nothing) Then
            LastCallRow = NewHistoryRow()
          Else
            If Not LastCallRow.GetMemberValue("CallID") = Me.CallID Then
              LastCallRow = NewHistoryRow()
            End If
          End If
        Case VoipLineStatus.Connected
        Case VoipLineStatus.Standby
          Parent.Parent.Panel.HidePeekForm()
        Case VoipLineStatus.Connecting
          ' Only the line's Direction is changed here; a row already made on Ringing keeps the
          ' direction it was written with.
          Me.Direction = CallDirection.Incoming
      End Select

    End Set
  End Property

  ''' <summary>
  ''' Instantiates the CallInfo class through its constructor that takes the session, fills it for
  ''' the current call, and commits. It then puts the row at the top of CallHistory and refreshes
  ''' the grid, but only when a grid exists.
  ''' </summary>
  Private Function NewHistoryRow() As XPCustomObject

    Dim CallRow As XPCustomObject = DirectCast(DataAssemply.CreateInstance(
                  CallInfo.FullName,
                  True,
                  System.Reflection.BindingFlags.Default,
                  Nothing,
                  New Object() {Session},
                  Nothing, Nothing), XPCustomObject)

    Dim Customer As XPCustomObject = Nothing
    ' May create and commit a new customer as a side effect when the number is unknown.
    Customer = GetCaller(UserName)

    With CallRow
      .SetMemberValue("PC", GetPC)
      .SetMemberValue("Account", Parent.Parent.infos)
      .SetMemberValue("Direction", Me.Direction)
      .SetMemberValue("DoDate", Now)
      .SetMemberValue("DoDate", Now)
      .SetMemberValue("CallerID", Me.UserName)
      .SetMemberValue("CallID", Me.CallID)
      .SetMemberValue("CallState", CallState.Unknown)
      If Not [Object].Equals(Customer, Nothing) Then .SetMemberValue("Customer", Customer)
    End With

    ' Commits the whole unit of work shared through Parent.Parent, not just this row.
    CallRow.Session.CommitTransaction()

    If Not Object.Equals(Parent.Parent.Grid, Nothing) Then

      Parent.Parent.CallHistory.Insert(0, CallRow)
      Parent.Parent.Grid.RefreshDataSource()

    End If

    Return CallRow

  End Function

  ''' <summary>
  ''' The row is appended to the end of CallHistory and no grid refresh follows, unlike the private
  ''' overload.
  ''' </summary>
  Public Function NewHistoryRow(ByVal Direction As Services.CallCenter.CallDirection,
                 ByVal Phone As String,
                 ByVal Customer As DevExpress.Xpo.XPCustomObject) As DevExpress.Xpo.XPCustomObject

    Dim CallRow As XPCustomObject = DirectCast(DataAssemply.CreateInstance(
                        CallInfo.FullName,
                        True,
                        System.Reflection.BindingFlags.Default,
                        Nothing,
                        New Object() {Session},
                        Nothing, Nothing), DevExpress.Xpo.XPCustomObject)

    Dim Caller As XPCustomObject = GetCaller(UserName)

    With CallRow
      .SetMemberValue("PC", GetPC)
      .SetMemberValue("Account", Parent.Parent.infos)
      .SetMemberValue("Direction", Me.Direction)
      .SetMemberValue("DoDate", Now)
      .SetMemberValue("DoDate", Now)
      .SetMemberValue("CallerID", Me.UserName)
      .SetMemberValue("CallID", Me.CallID)
      .SetMemberValue("CallState", CallState.Unknown)
      .SetMemberValue("Customer", Customer)
      ' A customer found from UserName replaces the Customer argument; the argument is kept only
      ' when the lookup gives no single match.
      If Not [Object].Equals(Caller, Nothing) Then .SetMemberValue("Customer", Caller)
    End With

    CallRow.Session.CommitTransaction()

    If Not [Object].Equals(Parent.Parent.CallHistory, Nothing) Then
      Parent.Parent.CallHistory.Add(CallRow)
    End If

    Return CallRow

  End Function

  ''' <summary>
  ''' Returns every customer whose phone fields equal the normalized number, or Nothing when the
  ''' query throws, since the exception is swallowed.
  ''' </summary>
  Public Function GetCallers(ByVal Number As String) As ICollection

    Dim Callers As Object = Nothing

    Try

      Dim Phone As Object = Nothing

      If IsNumeric(Number) Then

        Select Case Len(Number)
          ' Keeps the last ten characters, so "302101234567" (12 digits) is searched as
          ' "2101234567".
          Case Is > 10
            Phone = Number.Substring(Len(Number) - 10, 10)
          Case Else
            Phone = Number
        End Select

      End If

      Dim Value As String = Convert.ToString(Phone)
      Dim Filter As String = "HomePhone=? or WorkPhone=? or MobilePhone=? or OtherPhone=? or ExtraPhone1=? or ExtraPhone2=?"

      ' No sorting, no skip, no row limit, deleted objects excluded, and a forced reload from the
      ' database.
      Callers = Session.GetObjects(CustomerInfo,
                                   CriteriaOperator.Parse(Filter, Value, Value, Value, Value, Value, Value),
                                   Nothing, 0, 0, False, True)

    Catch ex As Exception
    End Try

    Return Callers
  End Function

  Private Function GetPC() As Object
    ' Looks up the PC record whose key is the account's pc Guid. When none exists, Nothing
    ' is stored in the row.
    Return Session.GetObjectByKey(Session.GetClassInfo(DataAssemply.GetType("NortaVan.Data.PersistentObjects.Model.PC")), pc)
  End Function

  ''' <summary>
  ''' Resolves a number to one customer: a single match is returned, several matches give Nothing,
  ''' and no match may create a customer. A failed lookup returns Nothing from GetCallers, so Count
  ''' throws and the outer Catch returns Nothing.
  ''' </summary>
  Private Function GetCaller(ByVal Number As String) As XPCustomObject

    Dim cst As XPCustomObject = Nothing

    Try

      Dim Callers As ICollection = GetCallers(Number)

      Select Case Callers.Count

        Case 0
          If IsNumeric(Number) AndAlso Parent.Parent.NewOnUnknown Then
            Try
              cst = DirectCast(DataAssemply.CreateInstance(
                      CustomerInfo.FullName,
                      True,
                      System.Reflection.BindingFlags.Default,
                      Nothing,
                      New Object() {Session},
                      Nothing, Nothing), XPCustomObject)

              ' Late-bound member access through Object, as the customer type is known only at run
              ' time.
              With CType(cst, Object)

                .LastName = String.Format("Νέος {0}", Number)

                ' The full number is stored as given; "6971234567" goes to MobilePhone,
                ' "2101234567" to HomePhone, and any other prefix leaves all phones empty.
                If Number.StartsWith("69") Or Number.StartsWith("3069") Then
                  .MobilePhone = Number
                ElseIf Number.StartsWith("2") Or Number.StartsWith("302") Then
                  .HomePhone = Number
                End If

                .Active = True

              End With

              cst.Session.CommitTransaction()
            Catch ex As Exception
              ' Any failure while building or committing the new customer returns Nothing instead
              ' of a partial object.
              cst = Nothing
            End Try
          End If
        Case 1
          cst = CType(Callers.Cast(Of Object)().ElementAtOrDefault(0), XPCustomObject)
        Case Else
          cst = Nothing
      End Select

    Catch ex As Exception
      cst = Nothing
    End Try

    Return cst

  End Function

#Region "Shortcuts"

  ''' <summary>
  ''' These shortcuts all read from Parent.Parent, so every line of every account shares one
  ''' session, class metadata and data assembly.
  ''' </summary>
  Private ReadOnly Property Session As DA.oUnitOfWork
    Get
      Return Me.Parent.Parent.Session
    End Get
  End Property

  Private ReadOnly Property CallInfo As Metadata.XPClassInfo
    Get
      Return Parent.Parent.CallInfo
    End Get
  End Property

  Private ReadOnly Property DataAssemply As System.Reflection.Assembly
    Get
      Return Parent.Parent.DataAssemply
    End Get
  End Property

  Private ReadOnly Property CustomerInfo As Metadata.XPClassInfo
    Get
      Return Parent.Parent.CustomerInfo
    End Get
  End Property

  Private ReadOnly Property pc As System.Guid
    Get
      Return Parent.Parent.pc
    End Get
  End Property

#End Region

  ''' <summary>
  ''' This position is the line number passed to VaxControl; a line missing from Parent.Lines yields
  ''' -1.
  ''' </summary>
  Public ReadOnly Property index As Short
    Get
      Return Me.Parent.Lines.IndexOf(Me)
    End Get
  End Property

  Public ReadOnly Property IsOpen As Boolean
    Get
      Return Me.Parent.VaxControl.IsLineOpen(Me.index)
    End Get
  End Property

  Public ReadOnly Property IsLineBusy As Boolean
    Get
      Return Me.Parent.VaxControl.IsLineBusy(Me.index)
    End Get
  End Property

  '// Line Is connected
  Public ReadOnly Property IsLineConnected As Boolean
    Get
      Return Me.Parent.VaxControl.IsLineConnected(Me.index)
    End Get
  End Property

  Public ReadOnly Property IsLineHold As Boolean
    Get
      Return Me.Parent.VaxControl.IsLineHold(Me.index)
    End Get
  End Property


#End Region

#Region "Call Data"


  Protected _CallID As String

  Protected _DisplayName As String
  Protected _UserName As String

  Protected _FromURI, _ToURI As String

  Protected _Direction As CallDirection


  Protected Friend Property DisplayName() As String
    Get
      Return Me._DisplayName
    End Get
    Set(ByVal value As String)
      Me._DisplayName = value
    End Set
  End Property

  Public Property UserName() As String
    Get
      Return Me._UserName
    End Get
    Set(ByVal value As String)
      Me._UserName = value
    End Set
  End Property

  Protected Friend Property FromURI() As String
    Get
      Return Me._FromURI
    End Get
    Set(ByVal value As String)
      Me._FromURI = value
    End Set
  End Property

  Protected Friend Property ToURI() As String
    Get
      Return Me._ToURI
    End Get
    Set(ByVal value As String)
      Me._ToURI = value
    End Set
  End Property

  Protected Friend Property CallID() As String
    Get
      Return Me._CallID
    End Get
    Set(ByVal value As String)
      Me._CallID = value
    End Set
  End Property


  Protected Friend Property Direction() As CallDirection
    Get
      Return Me._Direction
    End Get
    Set(ByVal value As CallDirection)
      Me._Direction = value
    End Set
  End Property


  ''' <summary>
  ''' Clears the call data and LastCallRow so the next Ringing always starts a new history row;
  ''' Status and the button are untouched, and the result is always False.
  ''' </summary>
  Public Function CleanData() As Boolean

    Dim value As Boolean = False

    Me._Direction = CallDirection.Incoming
    Me._CallID = Nothing
    Me._UserName = Nothing
    Me._DisplayName = Nothing
    Me._FromURI = Nothing
    Me._ToURI = Nothing
    Me._Direction = CallDirection.Incoming
    Me._LastCallRow = Nothing

    Return value
  End Function

  Private Function SetData() As Boolean

  End Function

#End Region

#Region "-"

  Private _Button As LineButton

#Region "-"

  ''' <summary>
  ''' Created on first read and cached; the Status setter then updates its image and caption in
  ''' place.
  ''' </summary>
  Public ReadOnly Property Button As LineButton
    Get
      If Object.Equals(Me._Button, Nothing) Then
        With Me
          ._Button = New LineButton(Me) With {.Image = Icon, .Caption = Caption, .IsLeft = True}
        End With
      End If

      Return Me._Button
    End Get
  End Property

  Protected Friend ReadOnly Property Icon As Image
    Get
      Dim Img As Image = Nothing
      ' NotRegistered and Transfered fall to Case Else and give no image.
      Select Case Me.Status
        Case VoipLineStatus.Unknown, VoipLineStatus.Standby
          Return My.Resources.Images.Waiting
        Case VoipLineStatus.Ringing
          Img = My.Resources.Images.Incoming
        Case VoipLineStatus.Connecting
          Img = My.Resources.Images.Outgoing
        Case VoipLineStatus.Connected
          Img = My.Resources.Images.Talking
        Case VoipLineStatus.Paused
          Img = My.Resources.Images.pause
        Case VoipLineStatus.FailToConnect
          Img = My.Resources.Images.Failed
        Case Else
          Img = Nothing
      End Select
      Return Img
    End Get
  End Property

  Protected Friend ReadOnly Property Caption As String
    Get
      ' The button therefore shows the caller's UserName, which is Nothing until call data is set.
      Return Me.UserName
    End Get
  End Property

#End Region
#End Region


  Public _LastCallRow As DevExpress.Xpo.XPCustomObject

  ''' <summary>
  ''' Read by the Status setter to avoid duplicate history rows while the same call keeps ringing.
  ''' </summary>
  Public Property LastCallRow As DevExpress.Xpo.XPCustomObject
    Get
      Return Me._LastCallRow
    End Get
    Set(ByVal value As DevExpress.Xpo.XPCustomObject)
      Me._LastCallRow = value
    End Set
  End Property


End Class

''' <summary>
''' Written to each history row's Direction member.
''' </summary>
<Flags()>
Public Enum CallDirection As Short
  Incoming = 0
  Outgoing = 1
End Enum

''' <summary>
''' New history rows are always written with Unknown.
''' </summary>
<Flags()>
Public Enum CallState As Short
  Unknown = 0
  Missed = 1
  Answered = 2
  Rejected = 3
End Enum

Public Enum VaxStatus As Short
  NotRegistered = 0
  TryToRegister = 1
  FailToRegister = 2
  Registered = 3
  TryToReRegister = 4
  FailToReRegister = 5
  TryToUnRegister = 6
  FailToUnRegister = 7
  ConnectedInQueue = 8
End Enum

''' <summary>
''' Drives both Icon and the actions taken in the Status setter.
''' </summary>
<Flags()>
Public Enum VoipLineStatus As Integer
  Unknown = -2
  NotRegistered = -1
  Standby = 0
  Ringing = 1
  Connecting = 2
  Connected = 3
  Paused = 4
  Transfered = 5
  FailToConnect = 90
End Enum

<Flags()>
Public Enum VoipRights As Short
  CallerID = 0
  AcceptCall = 1
  RejectCall = 2
  MakeCall = 3
  RecordCall = 4
End Enum
