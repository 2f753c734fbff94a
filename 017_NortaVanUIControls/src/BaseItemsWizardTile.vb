' Builds a tile whose visual parts are TileItemElement objects, each created and styled once on
' the first read of its property and cached in a backing field. Callers switch layouts by toggling
' groups of elements in the tile's Elements collection: the add and remove icons, the caption with
' piece count and amount, or the large add image. Show methods add an element only when it is
' absent, and Hide methods remove it only when present, so repeated calls never add an element
' twice. Hidden elements keep their cached instance, so showing them again restores the same
' object with whatever text was last set on it.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports NortaVan.Core.Resources.Images
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel

Public Class BaseItemsWizardTile
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile

#Region "UI Elements / Procedures"
    ''' <summary>
    ''' Backing field for tie_Add that stays Nothing until the property is first read. Because it is
    ''' Protected Friend, subclass or assembly code can assign it directly, and a non-Nothing value
    ''' is then returned without the styling below.
    ''' </summary>
    Protected Friend _tie_Add As TileItemElement
    ReadOnly Property tie_Add As TileItemElement
        Get
            ' Creation and styling happen only on the first read; later reads return the same
            ' instance, so changes callers make to it persist.
            If (_tie_Add Is Nothing) Then
                _tie_Add = New TileItemElement
                With _tie_Add
                    .Appearance.Disabled.ForeColor = DXSkinColors.ForeColors.DisabledText
                    .Appearance.Disabled.Options.UseForeColor = True
                    ' Hover uses the skin's hyperlink color, while tie_remove uses the warning
                    ' color, so the two icons react differently under the pointer.
                    .Appearance.Hovered.ForeColor = DXSkinColors.ForeColors.Hyperlink
                    .Appearance.Hovered.Options.UseForeColor = True
                    .Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
                    .Appearance.Normal.Options.UseFont = True
                    .Appearance.Pressed.ForeColor = DXSkinColors.ForeColors.WindowText
                    .Appearance.Pressed.Options.UseForeColor = True
                    ' The 24x24 icon sits in the bottom-right corner, opposite tie_remove's
                    ' bottom-left, so both buttons can be shown together without covering each
                    ' other.
                    .ImageOptions.ImageAlignment = TileItemContentAlignment.BottomRight
                    .ImageOptions.ImageScaleMode = TileItemImageScaleMode.ZoomInside
                    .ImageOptions.ImageSize = New System.Drawing.Size(24, 24)
                    .ImageOptions.ImageToTextAlignment = TileControlImageToTextAlignment.Left
                    .ImageOptions.Image = ButtonImages.Add
                    ' Empty text leaves only the image visible.
                    .Text = ""
                    .TextAlignment = TileItemContentAlignment.BottomRight
                    ' ZIndex orders this element against overlapping ones; tie_remove uses 2.
                    .ZIndex = 1
                End With
            End If
            Return _tie_Add
        End Get
    End Property


    ''' <summary>
    ''' Backing field for tie_remove, filled lazily by the property below in the same way as
    ''' _tie_Add.
    ''' </summary>
    Protected Friend _tie_remove As TileItemElement
    ReadOnly Property tie_remove As TileItemElement
        Get
            If (_tie_remove Is Nothing) Then
                _tie_remove = New TileItemElement
                With _tie_remove
                    .Appearance.Disabled.ForeColor = DXSkinColors.ForeColors.DisabledText
                    .Appearance.Disabled.Options.UseForeColor = True
                    .Appearance.Hovered.ForeColor = DXSkinColors.ForeColors.Warning
                    .Appearance.Hovered.Options.UseForeColor = True
                    .Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
                    .Appearance.Normal.Options.UseFont = True
                    .Appearance.Pressed.ForeColor = DXSkinColors.ForeColors.WindowText
                    .Appearance.Pressed.Options.UseForeColor = True
                    .ImageOptions.ImageAlignment = TileItemContentAlignment.BottomLeft
                    .ImageOptions.ImageScaleMode = TileItemImageScaleMode.ZoomInside
                    .ImageOptions.ImageSize = New System.Drawing.Size(24, 24)
                    .ImageOptions.ImageToTextAlignment = TileControlImageToTextAlignment.None
                    .ImageOptions.Image = ButtonImages.Delete
                    .Text = ""
                    .TextAlignment = TileItemContentAlignment.BottomLeft
                    .ZIndex = 2
                End With
            End If
            Return _tie_remove
        End Get
    End Property

    Protected Friend _tie_Caption As TileItemElement
    ReadOnly Property tie_Caption As TileItemElement
        Get
            ' The "-" text is only a starting value until a caller sets a caption; it is drawn
            ' bold at the top center across the full tile width.
            If (_tie_Caption Is Nothing) Then
                _tie_Caption = New TileItemElement
                With _tie_Caption
                    .Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
                    .Appearance.Normal.Options.UseFont = True
                    .StretchHorizontal = True
                    .Text = "-"
                    .TextAlignment = TileItemContentAlignment.TopCenter

                End With
            End If
            Return _tie_Caption
        End Get
    End Property

    Protected Friend _tie_Pieces As TileItemElement
    ReadOnly Property tie_Pieces As TileItemElement
        Get
            If (_tie_Pieces Is Nothing) Then
                _tie_Pieces = New TileItemElement
                With _tie_Pieces
                    .Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
                    .Appearance.Normal.Options.UseFont = True
                    .StretchHorizontal = True
                    ' Starts at 0. The text is centered and moved 15 units up, while tie_Amount is
                    ' moved 30 units down, so the count appears above the amount.
                    .Text = "0"
                    .TextAlignment = TileItemContentAlignment.MiddleCenter
                    .TextLocation = New System.Drawing.Point(0, -15)
                End With
            End If
            Return _tie_Pieces
        End Get
    End Property

    Protected Friend _tie_Amount As TileItemElement
    ReadOnly Property tie_Amount As TileItemElement
        Get
            If (_tie_Amount Is Nothing) Then
                _tie_Amount = New TileItemElement
                With _tie_Amount
                    .Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
                    .Appearance.Normal.Options.UseFont = True
                    .StretchHorizontal = True
                    ' Format n2 gives two decimals with culture-specific separators; for example,
                    ' 1234.5 shows as 1,234.50 under an English culture, and the start value shows
                    ' as 0.00.
                    .Text = (0).ToString("n2")
                    .TextLocation = New System.Drawing.Point(0, 30)
                    .TextAlignment = TileItemContentAlignment.MiddleCenter


                End With
            End If
            Return _tie_Amount
        End Get
    End Property


    Protected Friend _tie_ShowMore As TileItemElement
    ReadOnly Property tie_ShowMore As TileItemElement
        Get
            If (_tie_ShowMore Is Nothing) Then
                _tie_ShowMore = New TileItemElement
                With _tie_ShowMore
                    .StretchHorizontal = True
                    ' Plain text label at the bottom center, stretched across the tile width, with
                    ' no image or custom appearance.
                    .Text = "Περισσότερα ..."
                    .TextAlignment = TileItemContentAlignment.BottomCenter

                End With
            End If
            Return _tie_ShowMore
        End Get
    End Property

    ''' <summary>
    ''' This is a separate instance from tie_Add, even though it uses the same image, so it can be
    ''' shown and hidden on its own; its image is 72x72 and centered.
    ''' </summary>
    Protected Friend _tie_Add_New As TileItemElement
    ReadOnly Property tie_Add_New As TileItemElement
        Get
            If (_tie_Add_New Is Nothing) Then
                _tie_Add_New = New TileItemElement
                With _tie_Add_New
                    .Appearance.Disabled.ForeColor = DXSkinColors.ForeColors.DisabledText
                    .Appearance.Disabled.Options.UseForeColor = True
                    .Appearance.Hovered.ForeColor = DXSkinColors.ForeColors.Hyperlink
                    .Appearance.Hovered.Options.UseForeColor = True
                    .Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
                    .Appearance.Normal.Options.UseFont = True
                    .Appearance.Pressed.ForeColor = DXSkinColors.ForeColors.WindowText
                    .Appearance.Pressed.Options.UseForeColor = True
                    .ImageOptions.ImageAlignment = TileItemContentAlignment.MiddleCenter
                    .ImageOptions.ImageScaleMode = TileItemImageScaleMode.ZoomInside
                    .ImageOptions.ImageSize = New System.Drawing.Size(72, 72)
                    .ImageOptions.ImageToTextAlignment = TileControlImageToTextAlignment.Left
                    .ImageOptions.Image = ButtonImages.Add
                    .Text = ""
                    .TextAlignment = TileItemContentAlignment.BottomCenter
                    .ZIndex = 1
                End With
            End If
            Return _tie_Add_New
        End Get
    End Property

    ''' <summary>
    ''' Adds both corner buttons if they are missing; the Contains guards keep a second call from
    ''' adding duplicates.
    ''' </summary>
    Sub ShowButtons()
        If Not Me.Elements.Contains(Me.tie_Add) Then
            Me.Elements.Add(Me.tie_Add)
        End If

        If Not Me.Elements.Contains(Me.tie_remove) Then
            Me.Elements.Add(Me.tie_remove)
        End If
    End Sub

    ''' <summary>
    ''' Adds caption, count and amount in that order, skipping any that are already present.
    ''' </summary>
    Sub ShowCaptions()
        If Not Me.Elements.Contains(Me.tie_Caption) Then
            Me.Elements.Add(Me.tie_Caption)
        End If

        If Not Me.Elements.Contains(Me.tie_Pieces) Then
            Me.Elements.Add(Me.tie_Pieces)
        End If

        If Not Me.Elements.Contains(Me.tie_Amount) Then
            Me.Elements.Add(Me.tie_Amount)
        End If
    End Sub

    Sub ShowNew()
        If Not Me.Elements.Contains(Me.tie_Add_New) Then
            Me.Elements.Add(Me.tie_Add_New)
        End If
    End Sub


    ''' <summary>
    ''' Reading tie_Add here creates and styles the element if it never existed, even though it is
    ''' then found absent and nothing is removed.
    ''' </summary>
    Sub HideButtons()
        If Me.Elements.Contains(Me.tie_Add) Then
            Me.Elements.Remove(Me.tie_Add)
        End If

        If Me.Elements.Contains(Me.tie_remove) Then
            Me.Elements.Remove(Me.tie_remove)
        End If
    End Sub

    ''' <summary>
    ''' Removal takes the elements off the tile only; the cached instances and their texts remain
    ''' for the next ShowCaptions.
    ''' </summary>
    Sub HideCaptions()
        If Me.Elements.Contains(Me.tie_Caption) Then
            Me.Elements.Remove(Me.tie_Caption)
        End If

        If Me.Elements.Contains(Me.tie_Pieces) Then
            Me.Elements.Remove(Me.tie_Pieces)
        End If

        If Me.Elements.Contains(Me.tie_Amount) Then
            Me.Elements.Remove(Me.tie_Amount)
        End If
    End Sub

    ''' <summary>
    ''' Removes the large add image if present and keeps the cached element for a later ShowNew.
    ''' </summary>
    Sub HideNew()
        If Me.Elements.Contains(Me.tie_Add_New) Then
            Me.Elements.Remove(Me.tie_Add_New)
        End If
    End Sub


#End Region


End Class
