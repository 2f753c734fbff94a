' Builds a barcode control for one XPO member. The control's name comes from UIHelper.FieldName,
' and its Tag holds the member's raw name. An oColumnRole attribute on the member picks the
' symbology: EAN-8 by default, or a self-sizing QR code for the QRCode role.
Imports NortaVan.Core.General
Public Class oBarCodeControl
    Inherits DevExpress.XtraEditors.BarCodeControl

    Public Sub New(ByVal Field As DevExpress.Xpo.Metadata.XPMemberInfo)
        MyBase.new()

        Me.Name = UIHelper.FieldName(Field)
        Me.Tag = Field.Name
        Me.TabStop = False
        Me.MinimumSize = New System.Drawing.Size(120, 76)

        ' Without the attribute, the base control keeps its own default symbology. With it, EAN-8
        ' without checksum is set first and stays for every role except QRCode.
        If Not Field.FindAttributeInfo(GetType(oColumnRole)) Is Nothing Then
            Me.Symbology = New DevExpress.XtraPrinting.BarCode.EAN8Generator
            Me.Symbology.CalcCheckSum = False
            Select Case DirectCast(Field.FindAttributeInfo(GetType(oColumnRole)), oColumnRole).Value
                ' QRCode replaces EAN-8 with a byte-mode, auto-version generator, hides the text
                ' and raises the minimum size to 150x150.
                Case FieldRole.QRCode
                    Me.MinimumSize = New System.Drawing.Size(150, 150)
                    Me.AutoModule = True
                    Dim qr As New DevExpress.XtraPrinting.BarCode.QRCodeGenerator
                    Me.Symbology = qr
                    qr.CompactionMode = DevExpress.XtraPrinting.BarCode.QRCodeCompactionMode.Byte
                    qr.Version = DevExpress.XtraPrinting.BarCode.QRCodeVersion.AutoVersion
                    Me.ShowText = False
            End Select
        End If


    End Sub

End Class
