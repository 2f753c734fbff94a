' Builds a wide DevExpress tile for one calendar day, showing a large number and a caption with
' the weekday and day of month. The constructor stores the day and number, picks a background
' colour and adds the counter and title elements to the tile. Each element is created the first
' time its property is read, and its text is formatted from the class state at that moment: the
' counter from Items and the title from Tag. So the constructor must assign Items and Tag before
' adding the elements, and later changes to either do not alter text already built.
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors
Imports System.Drawing
Imports DevExpress.Utils

Public Class DayAppsTile
    Inherits Tile
    Private Day As DateTime
    ''' <summary>
    ''' Number shown by the counter element; it is read once, when the counter is first created.
    ''' </summary>
    Private Items As Integer

    Public Sub New(ByVal Container As System.ComponentModel.Container, ByVal Day As DateTime, ByVal Count As Integer)
        MyBase.New(Container)
        Me.Day = Day
        Items = Count
        ' Tiles whose days fall in the same month and year get the same group text, so they are
        ' grouped together; the month name follows the current culture.
        Me.Group = String.Format("{0:MMMM yyyy}", Day)
        ' Compares the full DateTime, so only a value at midnight of the current date gets red; a
        ' day carrying a time of day falls to the orange branch.
        If Day = DateTime.Today Then
            Me.Appearances.Normal.BackColor = Color.Red
            Me.Appearances.Normal.BorderColor = Color.Red
        Else
            Me.Appearances.Normal.BackColor = Color.FromArgb(218, 133, 21)
            Me.Appearances.Normal.BorderColor = Color.FromArgb(218, 133, 21)

        End If
        Me.Properties.ItemSize = TileItemSize.Wide
        ' Must be set before dx_tle_Title is first read on the next lines, since the title text is
        ' formatted from Tag; if Tag were still Nothing the caption would come out empty.
        Me.Tag = Day
        ' The counter is centred and the title anchored at the top left, so the number sits under
        ' the caption regardless of the order they are added.
        Me.Elements.Add(Me.dx_tle_Counter)
        Me.Elements.Add(Me.dx_tle_Title)
    End Sub

    Private _dx_tle_image As TileItemElement
    Private ReadOnly Property dx_tle_image() As TileItemElement
        Get
            If _dx_tle_image Is Nothing Then
                _dx_tle_image = New TileItemElement()
                With _dx_tle_image
                    .ImageAlignment = TileItemContentAlignment.Manual
                    .ImageLocation = New Point(-8, -8)
                    .ImageScaleMode = TileItemImageScaleMode.StretchHorizontal
                    .ImageSize = New Size(64, 64)
                    .MaxWidth = 64


                End With

            End If
            Return _dx_tle_image
        End Get
    End Property
    Private _dx_tle_Counter As TileItemElement
    ''' <summary>
    ''' Large bold number, with the same font in the normal and selected states so selecting the
    ''' tile does not change its size.
    ''' </summary>
    Private ReadOnly Property dx_tle_Counter() As TileItemElement
        Get
            If _dx_tle_Counter Is Nothing Then
                _dx_tle_Counter = New TileItemElement()
                With _dx_tle_Counter
                    With .Appearance
                        With .Normal
                            .Font = New Font("Segoe UI Semibold", 32, FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
                            .Options.UseFont = True
                        End With
                        With .Selected
                            .Font = New Font("Segoe UI Semibold", 32, FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
                            .Options.UseFont = True
                        End With
                    End With
                    ' The integer is converted to its string form implicitly, so a count of 5
                    ' shows as 5.
                    .Text = Items
                    .TextAlignment = TileItemContentAlignment.MiddleCenter
                    .TextLocation = New System.Drawing.Point(0, 0)

                End With

            End If
            Return _dx_tle_Counter
        End Get
    End Property
    Private _dx_tle_Title As TileItemElement
    ''' <summary>
    ''' Caption in a smaller font that wraps and ends with an ellipsis when it does not fit the
    ''' tile.
    ''' </summary>
    Private ReadOnly Property dx_tle_Title() As TileItemElement
        Get
            If _dx_tle_Title Is Nothing Then
                _dx_tle_Title = New TileItemElement()
                With _dx_tle_Title
                    With .Appearance
                        With .Normal
                            .Font = New Font("Segoe UI Semibold", 10, FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                            .TextOptions.WordWrap = WordWrap.Wrap
                            .Options.UseFont = True
                        End With
                        With .Selected

                            .Font = New Font("Segoe UI Semibold", 10, FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = Trimming.EllipsisCharacter
                            .TextOptions.WordWrap = WordWrap.Wrap
                            .Options.UseFont = True
                        End With
                    End With
                    ' Tag holds the tile's DateTime, so this yields the full weekday name followed
                    ' by the day number without padding, e.g. a weekday name then 3 for the third.
                    .Text = String.Format("{0:dddd d}", Tag)
                    .TextAlignment = TileItemContentAlignment.TopLeft
                    ' The negative x offset shifts the caption five units left of its top-left
                    ' anchor.
                    .TextLocation = New System.Drawing.Point(-5, 0)

                End With

            End If
            Return _dx_tle_Title
        End Get
    End Property
    Private _dx_tle_Hours As TileItemElement
    Private ReadOnly Property dx_tle_Hours() As TileItemElement
        Get
            If _dx_tle_Hours Is Nothing Then
                _dx_tle_Hours = New TileItemElement()
                With _dx_tle_Hours
                    With .Appearance
                        With .Normal
                            .Font = New Font("Segoe UI Semibold", 12, FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
                            .Options.UseFont = True
                        End With
                        With .Selected

                            .Font = New Font("Segoe UI Semibold", 12, FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
                            .Options.UseFont = True
                        End With
                    End With

                    .TextAlignment = TileItemContentAlignment.TopLeft
                    .TextLocation = New System.Drawing.Point(15, 10)

                End With

            End If
            Return _dx_tle_Hours
        End Get
    End Property

End Class
