' Shows a carpet's receipt and packing details in labels. Setting the Carpet property builds a
' CarpetInfos from the carpet and then calls AssignInfos, which fills the labels from it. Any
' missing receipt or packing entry shows as "-".
Imports DevExpress.DataProcessing.InMemoryDataProcessor
Imports DevExpress.XtraEditors
Imports NortaVan.Data.BaseObjects.Model
Public Class uc_DocInfos

#Region "Private Fields"
    Private _Carpet As Data.PersistentObjects.Model.Carpet
    Private ci As CarpetInfos
#End Region

    Sub New()
        InitializeComponent()
    End Sub

#Region "Public Properties"
    Public Property Carpet As Data.PersistentObjects.Model.Carpet
        Get
            Return _Carpet
        End Get
        Set(value As Data.PersistentObjects.Model.Carpet)
            _Carpet = value
            If Not Equals(ci, Nothing) Then
                ci = Nothing
            End If
            ' The CarpetInfos must exist before AssignInfos runs, because AssignInfos reads every
            ' value from ci.
            ci = New CarpetInfos(Carpet)
            AssignInfos()
        End Set
    End Property
#End Region

#Region "Private Methods"

    Private Sub AssignInfos()

        With ci
            'Παραλαβή
            If Not Equals(.iReceipt, Nothing) Then
                ' The receipt is cast to Invoice. Its accepter's Counter goes in parentheses
                ' before the full name, so counter 12 gives "(12) FullName ".
                dx_lbl_Customer.Text = String.Format("({1}) {0} ", CType(.iReceipt, Data.PersistentObjects.Model.Invoice).ACCEPTER.FullName, CType(.iReceipt, Data.PersistentObjects.Model.Invoice).ACCEPTER.Counter)
                dx_lbl_RDate.Text = CType(.iReceipt, Data.PersistentObjects.Model.Invoice).PUBLISHED.Date
                dx_lbl_RNumber.Text = CType(.iReceipt, Data.PersistentObjects.Model.Invoice).NUMBER
            Else
                ' Writing "-" clears values left over from a previously assigned carpet.
                dx_lbl_Customer.Text = "-"
                dx_lbl_RDate.Text = "-"
                dx_lbl_RNumber.Text = "-"
            End If

            'Packed
            If Not Equals(ci.Packed, Nothing) Then
                ' Only the date part of the packing timestamp is shown.
                dx_lbl_Packing.Text = ci.Packed.Packed.Date
            Else
                dx_lbl_Packing.Text = "-"
            End If

        End With

    End Sub
#End Region

End Class
