' Shows one receipt as a wide purple tile that turns orange when selected, listing its publish
' date, number, count of incoming items and the accepter's full name. The receipt is passed to the
' constructor and exposed read-only. Each text element is built by a private property that reads
' the receipt once and caches the result. The constructor reads all four properties, so the texts
' are fixed when the tile is created, and later changes to the receipt do not show until a new
' tile is made.
Imports NortaVan.Data.PersistentObjects
Imports System.Drawing
Imports DevExpress.XtraEditors
Imports DevExpress.Utils

Public Class tile_ReceiptInfos
    Inherits TileItem
#Region "Fields"
    ''' <summary>
    ''' Set once by the constructor. Every element getter reads through the Receipt property, so it
    ''' must be assigned before any of them runs.
    ''' </summary>
    Private _Receipt As NortaVan.Data.PersistentObjects.Model.Receipt
    Private _Date As TileItemElement
    Private _Serie As TileItemElement
    Private _Number As TileItemElement
    Private _Remarks As TileItemElement
    Private _Pieces As TileItemElement
    Private _Customer As TileItemElement
#End Region
#Region "Public Properties"
    Public ReadOnly Property Receipt As NortaVan.Data.PersistentObjects.Model.Receipt
        Get
            Return _Receipt
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Receipt must not be Nothing, because the getters called at the end dereference it. Its
    ''' PUBLISHED, Incomings and ACCEPTER members are dereferenced as well, so they also must not be
    ''' Nothing.
    ''' </summary>
    Public Sub New(Receipt As NortaVan.Data.PersistentObjects.Model.Receipt)
        MyBase.New
        ' Stored before the Elements.Add calls because those calls trigger the lazy getters that
        ' read Receipt; reversing the order would make them read Nothing.
        _Receipt = Receipt
        Me.ItemSize = TileItemSize.Wide
        ' Normal and Selected each set back and border to one shared colour, so selection changes
        ' the whole fill from purple to orange with no visible border.
        With AppearanceItem
            With .Normal
                .BackColor = Color.FromArgb(102, 82, 162)
                .BorderColor = Color.FromArgb(102, 82, 162)
            End With
            With .Selected
                .BackColor = Color.Orange
                .BorderColor = Color.Orange
            End With
        End With
        ' The Add calls fix the order of the element collection. Placement on the tile comes from
        ' each element's alignment and TextLocation offset.
        Elements.Add(Me.Date)
        Elements.Add(Me.Number)
        Elements.Add(Me.Pieces)
        Elements.Add(Me.Remarks)
    End Sub


    ''' <summary>
    ''' Bracketed because Date is a Visual Basic keyword.
    ''' </summary>
    Private ReadOnly Property [Date] As TileItemElement
        Get
            If _Date Is Nothing Then
                _Date = New TileItemElement()
                With _Date
                    ' Takes only the date part of PUBLISHED, dropping the time of day. It is
                    ' converted implicitly to text in the current culture's date format.
                    .Text = Receipt.PUBLISHED.Date
                    .TextAlignment = TileItemContentAlignment.TopLeft
                    ' Negative offsets pull the text up and left from the top-left anchor, toward
                    ' the tile edge.
                    .TextLocation = New Point(-7, -5)
                    With .Appearance
                        With .Normal
                            .ForeColor = Color.White
                            ' The last argument, 161, is passed as the font's GDI character set;
                            ' the same value is used for every font in this class.
                            .Font = New Font("Segoe UI Semibold", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                            .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                            .Options.UseFont = True
                        End With
                        ' The Selected state repeats the font and text options but sets no
                        ' ForeColor.
                        With .Selected
                            .Font = New Font("Segoe UI Semibold", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                            .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                            .Options.UseFont = True
                        End With
                    End With
                End With
            End If
            Return _Date
        End Get
    End Property

    Private ReadOnly Property Number As TileItemElement
        Get
            If _Number Is Nothing Then
                _Number = New TileItemElement()
                With _Number
                    ' Assigned to Text by implicit conversion. The offset (-5, 10) puts it 15
                    ' pixels below the date's vertical offset of -5.
                    .Text = Receipt.NUMBER
                    .TextAlignment = TileItemContentAlignment.TopLeft
                    .TextLocation = New Point(-5, 10)
                    With .Appearance
                        With .Normal
                            .ForeColor = Color.White
                            .Font = New Font("Segoe UI Semibold", 24.0!, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                            .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                            .Options.UseFont = True
                        End With
                        With .Selected
                            .Font = New Font("Segoe UI Semibold", 24.0!, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                            .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                            .Options.UseFont = True
                        End With
                    End With
                End With
            End If
            Return _Number
        End Get
    End Property

    Private ReadOnly Property Pieces As TileItemElement
        Get
            If _Pieces Is Nothing Then
                _Pieces = New TileItemElement()
                With _Pieces
                    ' Count of the receipt's Incomings, converted to text, so an empty collection
                    ' shows "0". The 48-point font and MiddleRight alignment make it the largest
                    ' figure, at the right side.
                    .Text = Receipt.Incomings.Count
                    .TextAlignment = TileItemContentAlignment.MiddleRight
                    .TextLocation = New Point(0, -5)
                    With .Appearance
                        With .Normal
                            .ForeColor = Color.White
                            .Font = New Font("Segoe UI Semibold", 48.0!, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                            .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                            .Options.UseFont = True
                        End With
                        With .Selected
                            .Font = New Font("Segoe UI Semibold", 48.0!, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                            .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                            .Options.UseFont = True
                        End With
                    End With
                End With
            End If
            Return _Pieces
        End Get
    End Property

    Private ReadOnly Property Remarks As TileItemElement
        Get
            If _Remarks Is Nothing Then
                _Remarks = New TileItemElement()
                With _Remarks
                    ' Despite the element's name, it shows the accepter's full name, anchored
                    ' bottom-left.
                    .Text = Receipt.ACCEPTER.FullName
                    .TextAlignment = TileItemContentAlignment.BottomLeft
                    .TextLocation = New Point(-5, 0)
                    With .Appearance
                        With .Normal
                            .ForeColor = Color.White
                            .Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                            .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                            .Options.UseFont = True
                        End With
                        With .Selected
                            .Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
                            .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                            .TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                            .Options.UseFont = True
                        End With
                    End With
                End With
            End If
            Return _Remarks
        End Get
    End Property

End Class
