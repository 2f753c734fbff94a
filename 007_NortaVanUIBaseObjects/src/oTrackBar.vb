' Provides a track bar editor for an XPO member that is fixed at 38 pixels high, reports value
' changes buffered, and takes its range and step from the member's oColumnRole attribute when
' present.
Imports DevExpress.Utils
Imports DevExpress.Utils.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data
Imports NortaVan.Core.General
Imports NortaVan.Core.Resources
Imports NortaVan.Data.Controler
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.Tables
Imports System.Resources
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors

Public Class oTrackBar
    Inherits DevExpress.XtraEditors.TrackBarControl

    Public Sub New(ByVal Field As XPMemberInfo)
        MyBase.New()
        Me.Name = UIHelper.FieldName(Field)
        Me.EnterMoveNextControl = True
        Me.Tag = Field.Name
        ' A zero width in both sizes leaves the width free while pinning the height to 38.
        Me.MinimumSize = New System.Drawing.Size(0, 38)
        Me.MaximumSize = New System.Drawing.Size(0, 38)
        ' Buffered mode with a 1000 ms delay raises EditValueChanged once the value has stayed put
        ' for a second, not on every step of a drag.
        Me.Properties.EditValueChangedDelay = 1000
        Me.Properties.EditValueChangedFiringMode = EditValueChangedFiringMode.Buffered

        If DirectCast(Field, XPTypeInfo).FindAttributeInfo(GetType(oColumnRole)) IsNot Nothing Then
            Dim attr As oColumnRole = DirectCast(Field, XPTypeInfo).FindAttributeInfo(GetType(oColumnRole))

            Me.Properties.ShowLabels = True
            Me.Properties.ShowValueToolTip = True
            ' Amount and Number set the same range and steps. Other roles keep the default range
            ' but still show labels and value tooltips.
            Select Case attr.Value

                Case FieldRole.Amount
                    Me.Properties.Minimum = attr.MinValue
                    Me.Properties.Maximum = attr.MaxValue
                    Me.Properties.SmallChange = 1
                    Me.Properties.LargeChange = attr.Step
                Case FieldRole.Number
                    Me.Properties.Minimum = attr.MinValue
                    Me.Properties.Maximum = attr.MaxValue
                    Me.Properties.SmallChange = 1
                    Me.Properties.LargeChange = attr.Step
            End Select
        End If
    End Sub
End Class
