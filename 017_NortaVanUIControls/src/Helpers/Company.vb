' Adds a VAT-number lookup to the company record editor. Clicking the button on the Companies_Vat
' editor sends the typed number to the ElbeZo search. An error or an inactive status stops the
' lookup with a message; otherwise the registry details are shown for confirmation. On Yes, the
' bound company record is filled from the result, and its Profession, TaxOffice and City are
' reused when an object with the same description exists in the record's session, or created in
' that session when none does. The editor's currency manager is then refreshed so the bound
' controls show the new values.
#Region "Imports"

Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Xpo
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Utils.MyData
Imports BpS = NortaVan.Utils.MyData.ElbeZo.VATResult
Imports Bps2 = NortaVan.Utils.MyData.ElbeZo.Search
Imports CompanyModel = NortaVan.Data.PersistentObjects.Model.Company

#End Region

Namespace Helpers
#Region "Company Helper"

    <Core.General.oHelperInfos(GetType(CompanyModel))>
    Public Class Company
        Inherits RecordEditorHelper

#Region "Properties"

        ''' <summary>
        ''' The control is looked up by name on every access, so a missing control yields Nothing
        ''' and a control of another type makes the cast throw.
        ''' </summary>
        Private ReadOnly Property Company_Vat As oButtonEdit
            Get
                Return CType(Editor.LayoutControl.Controls("Companies_Vat"), oButtonEdit)
            End Get
        End Property

#End Region 'Properties

#Region "Ctor"

        Public Sub New(ByVal Editor As oRecordEditor)
            MyBase.New(Editor)

            ' Attaching here needs the Companies_Vat control to exist when the helper is built; if
            ' it is absent, the constructor throws.
            AddHandler Company_Vat.ButtonClick, AddressOf Vat_ButtonClick
        End Sub

#End Region 'Ctor

#Region "Methods"

        Private Sub Vat_ButtonClick(sender As Object, e As ButtonPressedEventArgs)
            Dim msgTitle As String = "Αναζήτηση στοιχείων πελάτη βάσει ΑΦΜ"
            Try

                Dim bpr As BpS
                Dim user As String = "YOUR_USERNAME"
                Dim pass As String = "YOUR_PASSWORD"
                Dim afm As String = "YOUR_VAT_NUMBER" 'Your VAT Number

                ' The number goes to the search as typed, with no trimming or format check.
                Dim vat As String = CType(Company_Vat.EditValue, String)

                bpr = Bps2.Execute(user, pass, afm, vat)

                ' Service error text ends the lookup before the status is looked at.
                If Not (Object.Equals(bpr.ErrorDescr, Nothing)) Then
                    ShowMessageBox(msgTitle, bpr.ErrorDescr)
                    Return
                End If
                ' The status must equal this exact text; any other value, including Nothing, is
                ' shown as the message and nothing is changed.
                If Not Object.Equals(bpr.DeactivationFlagDescr, "ΕΝΕΡΓΟΣ ΑΦΜ") Then
                    ShowMessageBox(msgTitle, bpr.DeactivationFlagDescr)
                    Return
                End If
                If Not Object.Equals(bpr, Nothing) Then

                    Dim firm = $"{bpr.Onomasia} ({bpr.INiFlagDescr})"
                    Dim addr = $"{bpr.PostalAddress} {bpr.PostalAddressNo} {bpr.PostalZipCode} {bpr.PostalAreaDescription}"
                    Dim act = $"{bpr.FirmActCode} {bpr.FirmActDescr}"
                    Dim doy = $"{bpr.AFM} {bpr.Doy} {bpr.DoyDescr} ({bpr.DeactivationFlagDescr})"

                    ' The confirmation has four lines: the name with its flag description, the
                    ' postal address, the activity code and description, then the VAT number with
                    ' the tax office code, name and status.
                    Dim msgtext = $"{firm}{vbCrLf}{addr}{vbCrLf}{act}{vbCrLf}{doy}{vbCrLf}"

                    Dim result = ShowMessageBox(msgTitle, msgtext, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If (result = DialogResult.Yes) Then

                        ' All three lookups use the record's own session so that found objects can
                        ' be assigned to it; matching is exact text equality on DESCRIPTION, and
                        ' FirstOrDefault takes the first match when several share a description.
                        Dim ProfQuery = CType(Editor.Datasource, CompanyModel).Session.Query(Of Profession)()
                        Dim Prof = (From x In ProfQuery Where x.DESCRIPTION = bpr.FirmActDescr).FirstOrDefault

                        Dim TaxOfficeQuery = CType(Editor.Datasource, CompanyModel).Session.Query(Of TaxOffice)()
                        Dim TaxOffice = (From x In TaxOfficeQuery Where x.DESCRIPTION = bpr.DoyDescr).FirstOrDefault

                        Dim CityQuery = CType(Editor.Datasource, CompanyModel).Session.Query(Of City)()
                        Dim City = (From x In CityQuery Where x.DESCRIPTION = bpr.PostalAreaDescription).FirstOrDefault

                        With CType(Editor.Datasource, CompanyModel)
                            .DESCRIPTION = bpr.Onomasia
                            ' Without a commercial title, the registered name doubles as the
                            ' title.
                            If Not Object.Equals(bpr.CommerTitle, Nothing) Then
                                .Title = bpr.CommerTitle
                            Else
                                .Title = bpr.Onomasia
                            End If
                            .Vat = bpr.AFM
                            ' Street and number are joined here, while the zip code goes to
                            ' AreaCode and the area name is resolved to a City below.
                            .Address = $"{bpr.PostalAddress} {bpr.PostalAddressNo}"
                            .AreaCode = bpr.PostalZipCode
                            If Not Object.Equals(Prof, Nothing) Then
                                .Profession = Prof
                            Else
                                ' With no matching description, a new Profession is created in the
                                ' same session; nothing in this method commits it.
                                .Profession = New Profession(.Session) With {.DESCRIPTION = bpr.FirmActDescr}
                            End If

                            If Not Object.Equals(TaxOffice, Nothing) Then
                                .TaxOffice = TaxOffice
                            Else
                                ' A new tax office carries both the code and the description from
                                ' the result, unlike the other new objects, which get only a
                                ' description.
                                .TaxOffice = New TaxOffice(.Session) With {.CODE = bpr.Doy, .DESCRIPTION = bpr.DoyDescr}
                            End If
                            If Not Object.Equals(City, Nothing) Then
                                .City = City
                            Else
                                .City = New City(.Session) With {.DESCRIPTION = bpr.PostalAreaDescription}
                            End If
                        End With
                        ' Without this refresh, the bound editors would keep showing the values
                        ' they had before the assignments.
                        Editor.CurrencyManager.Refresh()
                    End If
                End If

            Catch ex As Exception
                ' Any failure, whether from the remote call, a cast or a query, is shown in a
                ' message box instead of escaping the click handler; assignments made before the
                ' failure stay in place.
                ShowMessageBox("Αναζήτηση πελάτη βάσει ΑΦΜ", ex)
            End Try
        End Sub

#End Region 'Methods

    End Class

#End Region 'Company Helper

End Namespace
