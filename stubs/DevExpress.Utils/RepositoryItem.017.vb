' Stand-in for DevExpress editors: members the uc_ screens of 017 call (locked repository events, the label look of advanced mode, the clicked item's index, a beak form shown for another owner, a group's tab close button).
Namespace DevExpress.XtraEditors.Repository

    Partial Public Class RepositoryItem
        ''' <summary>
        ''' Lock and unlock the item's events while code fills values; the stand-in raises no editor
        ''' events from code-supplied values, so only the nesting is kept.
        ''' </summary>
        Public Sub LockEvents()
            _EventsLock += 1
        End Sub

        Public Sub UnLockEvents()
            If _EventsLock > 0 Then _EventsLock -= 1
        End Sub
        Private _EventsLock As Integer
    End Class

    Partial Public Class AdvancedModeOptions
        ''' <summary>The look of the editor's label (uc_SearchOptions); kept.</summary>
        Public ReadOnly Property LabelAppearance As New DevExpress.Utils.AppearanceObject()
    End Class

    Partial Public Class ItemEventArgs
        ''' <summary>The zero-based index of the clicked item (a rating's star).</summary>
        Public Property Index As Integer
    End Class

End Namespace

Namespace DevExpress.Utils

    Partial Public Class FlyoutPanel
        ''' <summary>Shows the panel at a point of the given owner control, moved by the offset.</summary>
        Public Function ShowBeakForm(location As Point, immediate As Boolean, owner As Control, offset As Point) As Boolean
            OwnerControl = owner
            Return ShowBeakForm(New Point(location.X + offset.X, location.Y + offset.Y), immediate)
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraLayout

    Partial Public Class LayoutControlGroup
        ''' <summary>Whether tab pages show a close button (uc_copy_prices sets it on its root group); kept.</summary>
        Public Property ShowTabPageCloseButton As Boolean
    End Class

End Namespace
