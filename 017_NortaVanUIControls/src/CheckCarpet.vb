' Reconciles a carpet record read from the PLC side (RalvoRix model) with its matching persistent
' carpet in the database and reports the result to DevExpress editors. The State property runs a
' fixed chain of checks, and most checks are lazily cached XPO lookups that use the unit of work
' of whichever record holds a session. PlcdbCategory resolves the database category and also sets
' TypeOfMatch, which CategoryDiffers and GetPropertyError read afterwards, so the category must be
' resolved before the match type is used. GetPropertyError turns the same checks into per-field
' error types and texts, and Refresh clears the state and the category and service caches so the
' next read recomputes them.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider

Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports NortaVan.Data
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.RalvoRix
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model


Public Class CheckCarpet
    Implements IDXDataErrorInfo, IDisposable
    ''' <summary>
    ''' Key used to load the persistent carpet: the PLC record's OID as given to the first
    ''' constructor, or that OID normalized by FixID in the second.
    ''' </summary>
    Protected _OID As Long
    ''' <summary>
    ''' Cached result of State; Unknown means it has not been computed since construction or the
    ''' last Refresh, and Missing also stops Carpet from querying again.
    ''' </summary>
    Private _State As Core.General.iCarpetState = Core.General.iCarpetState.Unknown

    Protected _PlcCarpet As RalvoRix.Model.Carpet
    Private _PlcdbCategory As PersistentObjects.Model.Categorie
    Private _PlcdbCollaborator As PersistentObjects.Model.Collaborator

    ''' <summary>
    ''' Set only as a side effect of evaluating PlcdbCategory, and read by CategoryDiffers and
    ''' GetPropertyError; it stays Unknown when the PLC category is neither equal to the carpet's,
    ''' nor lists it as an alternative, nor defers to it.
    ''' </summary>
    Private TypeOfMatch As MatchType = MatchType.Unknown
    Protected _Carpet As PersistentObjects.Model.Carpet
    Protected _CarpetMainService As PersistentObjects.Model.Service

    ''' <summary>
    ''' Nothing until IsInvoiced first runs; Refresh does not reset it, so the invoice count is
    ''' queried once per instance.
    ''' </summary>
    Private _isInvoiced As Boolean? = Nothing

    Private MissingCategoryMatching As Boolean?
    Private MissingServiceMatching As Boolean?
    Private MissingReliMatching As Boolean?
    Private MissingKrosiMatching As Boolean?

    Protected Cleaning As Short = Short.MinValue

    ''' <summary>
    ''' Caches for the services resolved from the PLC codes; Refresh sets them back to Nothing.
    ''' </summary>
    Protected _plcService As PersistentObjects.Model.Service
    Protected _plc_reli As PersistentObjects.Model.Service
    Protected _plc_krosi As PersistentObjects.Model.Service

    ''' <summary>
    ''' Filled by PriceList and not cleared by Refresh.
    ''' </summary>
    Protected _PriceList As Pricelist


    ''' <summary>
    ''' Every query in the class runs on this unit of work, taken from the PLC record's session when
    ''' one is held, otherwise from the persistent carpet's; with neither record it is Nothing.
    ''' </summary>
    Private ReadOnly Property uow As oUnitOfWork

        Get
            If Not Equals(_PlcCarpet, Nothing) Then
                Return CType(_PlcCarpet.Session, NortaVan.Data.BaseObjects.oUnitOfWork)
            ElseIf Not Equals(_Carpet, Nothing) Then
                Return CType(_Carpet.Session, NortaVan.Data.BaseObjects.oUnitOfWork)
            Else
                Return Nothing
            End If
        End Get

    End Property

    ''' <summary>
    ''' Normalizes a textual ID into a 12-digit number laid out as a four-digit year, a three-digit
    ''' group and a five-digit sequence. Up to five characters: the current year, then 000, then the
    ''' ID left-padded with zeros, so 42 gives the year followed by 00000042. Nine characters: the
    ''' first two digits plus 2000, the next two padded to three, then the last five, so 121234567
    ''' becomes 201201234567. Twelve characters pass through unchanged; any length not handled
    ''' yields 0.
    ''' </summary>
    Private Function FixID(id As String) As Long

        Dim idx As Long = 0
        Dim sId As String = ""
        ' The length alone picks the layout; text containing non-digits makes CInt or
        ' Convert.ToInt64 throw instead of falling through to 0, and an empty string lands in the
        ' first case and becomes the year plus eight zeros.
        Select Case id.Length
            Case Is <= 5
                sId = String.Format("{0}{1}{2}", DateTime.Today.Year.ToString(), "000", id.PadLeft(5, "0"c))
                idx = Convert.ToInt64(sId)
            Case 7
                ' Seven characters: the two-digit prefix plus 2000 is the year, then 000 and the
                ' remaining five digits, so 1254321 gives 201200054321.
                sId = String.Format("{0}{1}{2}", (CInt(id.Substring(0, 2)) + 2000).ToString(), "000", id.Substring(2, 5).PadLeft(5, "0"c))
                idx = Convert.ToInt64(sId)
            Case 9
                sId = String.Format("{0}{1}{2}", (CInt(id.Substring(0, 2)) + 2000).ToString(), id.Substring(2, 2).PadLeft(3, "0"c), id.Substring(4, 5))
                idx = Convert.ToInt64(sId)
            Case 12 ' new formatting
                sId = id
                idx = Convert.ToInt64(sId)
            Case Else
                idx = 0
        End Select

        Return idx
    End Function


    ''' <summary>
    ''' Used when both records are already paired; the PLC OID becomes the key unchanged.
    ''' </summary>
    Sub New(m As RalvoRix.Model.Carpet, i As PersistentObjects.Model.Carpet)
        _PlcCarpet = m
        _Carpet = i
        _OID = CType(m, NortaVan.Data.BaseObjects.Model.IntBase).OID
    End Sub

    ''' <summary>
    ''' Used when only the PLC record is known; Carpet loads the persistent carpet later with the
    ''' FixID-normalized key, so an ID of unhandled length gives key 0.
    ''' </summary>
    Sub New(m As RalvoRix.Model.Carpet)
        _PlcCarpet = m
        _OID = FixID(CType(m, NortaVan.Data.BaseObjects.Model.IntBase).OID)
    End Sub


#Region "BASE STATES"


    ''' <summary>
    ''' Evaluated once and cached until Refresh. The first true check wins: missing carpet, then
    ''' finalized, invoiced, manually updated, invalid safe-keeping, fully equal (Valid), differing
    ''' area (Inconsistent), and finally InvalidData or Validated depending on IsPlcCarpetValid. For
    ''' example, a finalized carpet that also has an invoice reports Finalized, because the lock is
    ''' tested first.
    ''' </summary>
    Public ReadOnly Property State As Core.General.iCarpetState
        Get
            If _State = Core.General.iCarpetState.Unknown Then
                If Equals(Carpet, Nothing) Then
                    _State = Core.General.iCarpetState.Missing

                Else
                    If IsCarpetLocked Then
                        _State = Core.General.iCarpetState.Finalized
                    ElseIf IsInvoiced Then
                        _State = Core.General.iCarpetState.Invoiced
                    ElseIf UpdatedManualy Then
                        _State = Core.General.iCarpetState.UpdatedManualy
                    ElseIf Not IsKeepingValid Then
                        _State = Core.General.iCarpetState.InvalidSafeKeeping
                    ElseIf IsEqual Then
                        _State = Core.General.iCarpetState.Valid
                    ElseIf Differs Then
                        _State = Core.General.iCarpetState.Inconsistent
                    Else
                        If Not IsPlcCarpetValid() Then
                            _State = Core.General.iCarpetState.InvalidData
                        Else
                            _State = Core.General.iCarpetState.Validated
                        End If
                    End If
                End If

            End If
            Return _State
        End Get
    End Property

    ''' <summary>
    ''' Clears the cached state, category and service lookups so the next State read re-runs every
    ''' check; the collaborator, loaded carpet, invoice flag, match type and price list keep their
    ''' values.
    ''' </summary>
    Public Sub Refresh()
        _State = Core.General.iCarpetState.Unknown
        _CarpetMainService = Nothing

        _PlcdbCategory = Nothing

        _plcService = Nothing

        _plc_reli = Nothing
        _plc_krosi = Nothing



    End Sub

#End Region


#Region "PLC Carpet"

    ''' <summary>
    ''' Returns the PLC record's own OID, not the normalized _OID used to load the persistent
    ''' carpet.
    ''' </summary>
    Public ReadOnly Property OID As Long
        Get
            Return PlcCarpet.OID
        End Get
    End Property

    Public ReadOnly Property PlcCarpet As RalvoRix.Model.Carpet
        Get
            Return _PlcCarpet
        End Get
    End Property

    ''' <summary>
    ''' True when both sides exist and the carpet has no category (empty Guid) or the same category
    ''' as the PLC mapping; Or evaluates both operands, so CarpetCategory is read either way.
    ''' </summary>
    Private ReadOnly Property CategoryMatched As Boolean
        Get
            If Not Equals(PlcdbCategory, Nothing) AndAlso Not Equals(Carpet, Nothing) Then
                Return CarpetCategory.OID = Guid.Empty Or PlcdbCategory.OID = CarpetCategory.OID
            Else
                Return False
            End If
        End Get
    End Property

    ''' <summary>
    ''' Finds the enabled collaborator whose CODE equals the PLC record's collaborator code and
    ''' caches it; when none exists it stays Nothing and the query repeats on every read.
    ''' </summary>
    Public ReadOnly Property PlcdbCollaborator As PersistentObjects.Model.Collaborator
        Get
            If Equals(_PlcdbCollaborator, Nothing) Then
                Dim x As XPQuery(Of PersistentObjects.Model.Collaborator) = New XPQuery(Of PersistentObjects.Model.Collaborator)(uow)
                _PlcdbCollaborator = (From coll In x Where coll.CODE = PlcCarpet.Collaborator AndAlso coll.ENABLED = True).FirstOrDefault
            End If
            Return _PlcdbCollaborator
        End Get
    End Property


    ''' <summary>
    ''' Resolves the PLC category code to a database category, matching on PLC_CODE or PLC_CODE_2
    ''' according to the collaborator's UseCategoryCode2 flag, then classifies the match against the
    ''' carpet's category in TypeOfMatch. The collaborator must be found, since its flag is read
    ''' without a null check. Once a category is cached the classification is not repeated.
    ''' </summary>
    Public ReadOnly Property PlcdbCategory As PersistentObjects.Model.Categorie
        Get

            Dim UseCode2 As Boolean = True

            If Equals(_PlcdbCategory, Nothing) Then

                ' UseCode2 is True, so the second case is the True branch of the flag.
                Select Case PlcdbCollaborator.UseCategoryCode2
                    Case False
                        Dim x As XPQuery(Of PersistentObjects.Model.Categorie) = New XPQuery(Of PersistentObjects.Model.Categorie)(uow)
                        _PlcdbCategory = (From cat In x Where cat.PLC_CODE = PlcCarpet.Categorie).FirstOrDefault
                    Case UseCode2
                        Dim x As XPQuery(Of PersistentObjects.Model.Categorie) = New XPQuery(Of PersistentObjects.Model.Categorie)(uow)
                        _PlcdbCategory = (From cat In x Where cat.PLC_CODE_2 = PlcCarpet.Categorie).FirstOrDefault
                End Select

                If Not Equals(Carpet, Nothing) Then
                    If Not Equals(_PlcdbCategory, Nothing) AndAlso Carpet.Categorie.OID = _PlcdbCategory.OID Then
                        TypeOfMatch = MatchType.Exact
                    ElseIf Not Equals(_PlcdbCategory, Nothing) AndAlso Carpet.Categorie.OID <> _PlcdbCategory.OID AndAlso Not Equals(_PlcdbCategory.ALTERNATIVES, Nothing) AndAlso Not _PlcdbCategory.ALTERNATIVES.Trim.Length = 0 Then
                        If _PlcdbCategory.ALTERNATIVES.Split(","c).Contains(String.Format("{0}", Carpet.Categorie.OID.ToString)) Then
                            ' A related match replaces the cached category with the carpet's own,
                            ' so later OID comparisons see the two as equal.
                            _PlcdbCategory = Carpet.Categorie
                            TypeOfMatch = MatchType.Related
                        End If
                    ElseIf Equals(_PlcdbCategory, Nothing) AndAlso PlcCarpet.Categorie = 0 Then
                        _PlcdbCategory = Carpet.Categorie
                        TypeOfMatch = MatchType.FollowCarpet
                    End If
                Else
                End If
            Else
            End If
            Return _PlcdbCategory
        End Get
    End Property

#End Region

#Region "CARPET"

    ''' <summary>
    ''' Loads the persistent carpet by _OID on first use; once State has settled on Missing the
    ''' lookup is not retried until Refresh resets the state.
    ''' </summary>
    Public ReadOnly Property Carpet As PersistentObjects.Model.Carpet

        Get
            If Equals(_Carpet, Nothing) AndAlso Not _State = Core.General.iCarpetState.Missing Then
                _Carpet = CType(uow.GetObjectByKey(GetType(PersistentObjects.Model.Carpet), _OID), PersistentObjects.Model.Carpet)
            End If
            Return _Carpet
        End Get
    End Property

    Public ReadOnly Property CarpetCategory As PersistentObjects.Model.Categorie
        Get
            If Not Equals(Carpet, Nothing) Then
                Return Carpet.Categorie
            Else
                Return Nothing
            End If

        End Get
    End Property


    ''' <summary>
    ''' The main service is the service of the first carpet task whose type is Garnish; a found
    ''' service is cached, but a Nothing result is searched for again on each read.
    ''' </summary>
    Protected Friend ReadOnly Property CarpetMainService As Service
        Get
            If Equals(_CarpetMainService, Nothing) Then
                If Not Equals(Carpet, Nothing) AndAlso Not Equals(Carpet.CarpetDetails, Nothing) Then
                    _CarpetMainService = (From t As Task In Carpet.CarpetDetails Where t.Service.ServiceType = Core.General.ServiceTypes.Garnish Select t.Service).FirstOrDefault
                Else
                    _CarpetMainService = Nothing
                End If

            End If
            Return _CarpetMainService
        End Get
    End Property

#End Region

#Region "MAIN STATES"

    ''' <summary>
    ''' Counts as a manual update only if the carpet was last updated manually and has at least one
    ''' positive dimension; a manual update with zero width and length does not count.
    ''' </summary>
    Private ReadOnly Property UpdatedManualy As Boolean
        Get
            If Not Equals(Carpet, Nothing) Then
                Return Carpet.UpdatedFrom = Core.General.UpdatedFrom.Manualy AndAlso
                    (Carpet.Width > 0 Or Carpet.Length > 0)
            Else
                Return False
            End If
        End Get
    End Property

    Public ReadOnly Property IsCarpetLocked As Boolean
        Get
            If Not Equals(Carpet, Nothing) Then
                Return Carpet.Finalized
            Else
                Return False
            End If
        End Get
    End Property

    ''' <summary>
    ''' Counts Outgoing records that reference this carpet; any count above zero means invoiced.
    ''' Carpet must be loaded, since its OID is read directly.
    ''' </summary>
    Public ReadOnly Property IsInvoiced As Boolean?
        Get
            If _isInvoiced Is Nothing Then
                Dim xinv As XPQuery(Of PersistentObjects.Model.Outgoing) = New XPQuery(Of PersistentObjects.Model.Outgoing)(uow)
                _isInvoiced = (From inv In xinv Where inv.Carpet.OID = Carpet.OID).Count > 0
            End If
            Return _isInvoiced
        End Get
    End Property

#End Region


#Region "PLC"

    ''' <summary>
    ''' The area rounded to two decimals must be positive, so 0.04 by 0.1 (0.004) counts as having
    ''' no dimensions.
    ''' </summary>
    Protected Friend ReadOnly Property PlcHasDimensions As Boolean
        Get
            Return Math.Round(PlcCarpet.Width * PlcCarpet.Length, 2) > 0
        End Get
    End Property

    ''' <summary>
    ''' Needs both records, a positive PLC area and no category difference; State only consults it
    ''' after neither Valid nor Inconsistent applied.
    ''' </summary>
    Protected Friend ReadOnly Property IsPlcCarpetValid As Boolean
        Get
            If Not Equals(PlcCarpet, Nothing) AndAlso Not Equals(Carpet, Nothing) AndAlso PlcHasDimensions AndAlso Not CategoryDiffers Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    ''' <summary>
    ''' Compares rounded areas only, using the PLC record's raw Width and Length, so 2 by 3 and 1.5
    ''' by 4 match because both give 6.00.
    ''' </summary>
    Protected Friend ReadOnly Property WHMatched As Boolean
        Get
            Return Math.Round(Carpet.Width * Carpet.Length, 2) = Math.Round(PlcCarpet.Width * PlcCarpet.Length, 2)
        End Get
    End Property

    ''' <summary>
    ''' Safe-keeping is only checked for carpets that have a main (Garnish) service; then the
    ''' carpet's SafeKeeping must equal the PLC Filaksi value, otherwise this is True.
    ''' </summary>
    Protected ReadOnly Property IsKeepingValid As Boolean
        Get
            If Not Equals(CarpetMainService, Nothing) Then
                Return Carpet.SafeKeeping = PlcCarpet.Filaksi
            Else
                Return True
            End If
        End Get
    End Property

#End Region


#Region "CARPET STATES"
    ''' <summary>
    ''' All six conditions must hold: the carpet has an area, that area agrees with the PLC's
    ''' calculated area, the category agrees, the main service equals the PLC one, and the PLC reli
    ''' and krosi services already appear among the carpet tasks.
    ''' </summary>
    Protected Friend ReadOnly Property IsEqual As Boolean
        Get
            If Not IsCarpetDimensionsEmpty AndAlso Not DimensionsVary AndAlso Not CategoryDiffers _
                AndAlso Not MustUpdateCleaning AndAlso Not MustUpdateRelia AndAlso Not MustUpdateKrosia Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property


    ''' <summary>
    ''' True when either side is missing. A recorded match type (Exact, Related, FollowCarpet) means
    ''' no difference; with Unknown, a carpet without a category is not treated as different,
    ''' otherwise the two category OIDs are compared. PlcdbCategory is evaluated first in the
    ''' condition, which sets TypeOfMatch before the Select reads it.
    ''' </summary>
    Private ReadOnly Property CategoryDiffers As Boolean
        Get

            If Not Equals(PlcdbCategory, Nothing) AndAlso Not Equals(Carpet, Nothing) Then
                Select Case TypeOfMatch
                    Case MatchType.Exact, MatchType.FollowCarpet, MatchType.Related
                        Return False
                    Case Else

                End Select

                If Equals(Carpet.Categorie.OID, Guid.Empty) Then
                    Return False
                Else
                    Return Not Equals(PlcdbCategory.OID, Carpet.Categorie.OID)
                End If

            Else
                Return True
            End If
        End Get
    End Property
    ''' <summary>
    ''' Same result as DimensionsVary; category and services play no part.
    ''' </summary>
    Protected Friend ReadOnly Property Differs As Boolean
        Get
            If DimensionsVary Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property
#End Region

#Region "DIFFERENT STATES"

    ''' <summary>
    ''' Uses the exact product without rounding, unlike the area comparisons, and reads Carpet
    ''' without a null check.
    ''' </summary>
    Protected Friend ReadOnly Property IsCarpetDimensionsEmpty As Boolean
        Get
            Return Carpet.Length * Carpet.Width = 0
        End Get
    End Property

    Protected Friend ReadOnly Property IsCarpetShelfEmpty As Boolean
        Get
            Return Equals(Carpet.Categorie.OID, Guid.Empty)
        End Get
    End Property

    Protected Friend ReadOnly Property isCarpetEmpty As Boolean
        Get
            Return IsCarpetDimensionsEmpty AndAlso IsCarpetShelfEmpty
        End Get
    End Property

    ''' <summary>
    ''' Compares the carpet's area with the PLC's calculated area (LengthCalc by WidthCalc), both
    ''' rounded to two decimals, so 2.00 by 3.00 (6.00) against 2.01 by 3.00 (6.03) varies. An empty
    ''' carpet area gives False, so such a carpet fails IsEqual without being Inconsistent.
    ''' </summary>
    Protected Friend ReadOnly Property DimensionsVary As Boolean
        Get
            If Not Equals(Carpet, Nothing) AndAlso Not IsCarpetDimensionsEmpty Then
                Return Math.Round(Carpet.Length * Carpet.Width, 2) <> Math.Round(PlcCarpet.LengthCalc * PlcCarpet.WidthCalc, 2)
            Else
                Return False
            End If
        End Get
    End Property

    ''' <summary>
    ''' True when the carpet has no category while the PLC mapping has one; PlcdbCategory must be
    ''' resolved, as its OID is read directly.
    ''' </summary>
    Protected Friend ReadOnly Property MustUpdateCategorie As Boolean
        Get
            Return Equals(Carpet.Categorie.OID, Guid.Empty) AndAlso Not Equals(PlcdbCategory.OID, Guid.Empty)
        End Get
    End Property

    ''' <summary>
    ''' True when the carpet's rounded area is zero while the PLC area is positive.
    ''' </summary>
    Protected Friend ReadOnly Property MustUpdateDimensions As Boolean
        Get
            Return Math.Round(Carpet.Width * Carpet.Length, 2) = 0 AndAlso Math.Round(PlcCarpet.Width * PlcCarpet.Length, 2) > 0
        End Get
    End Property

#End Region

#Region "Services"

    ''' <summary>
    ''' True if the main cleaning service or the reli task needs updating; otherwise the getter ends
    ''' without a Return and yields False. Krosi is not part of this check.
    ''' </summary>
    Protected Friend ReadOnly Property MustUpdateServices As Boolean

        Get
            If MustUpdateCleaning Then
                Return True
            ElseIf MustUpdateRelia Then
                Return True
            End If

        End Get
    End Property


#Region "Cleaning"
    ''' <summary>
    ''' Equals compares the two service objects; when neither side resolves a service both are
    ''' Nothing and no update is reported.
    ''' </summary>
    Protected Friend ReadOnly Property MustUpdateCleaning As Boolean
        Get
            Return Not Equals(CarpetMainService, plcService)
        End Get
    End Property

    ''' <summary>
    ''' A nonzero Ergasia selects the service whose PlcCode is 10 followed by that number, so
    ''' Ergasia 5 gives 105 and 12 gives 1012; a number that pushes the code past Short.MaxValue
    ''' makes CShort throw. With Ergasia 0 the carpet's Garnish service is looked up again by its
    ''' PlcCode. Each read re-queries; when Ergasia is 0 and the carpet has no Garnish task, the
    ''' earlier stored value is returned.
    ''' </summary>
    Protected Friend ReadOnly Property plcService As Service
        Get
            If Not PlcCarpet.Ergasia = 0 Then
                _plcService = (From r In New XPQuery(Of Service)(Carpet.Session) Where r.PlcCode = CShort(String.Format("10{0}", PlcCarpet.Ergasia)) Select r).FirstOrDefault

            Else

                If Not Equals(Carpet, Nothing) Then
                    Dim mainTask As Task = (From t As Task In Carpet.CarpetDetails Where t.Service.ServiceType = Core.General.ServiceTypes.Garnish Select t).FirstOrDefault
                    If Not Equals(mainTask, Nothing) Then
                        _plcService = (From r In New XPQuery(Of Service)(Carpet.Session) Where r.PlcCode = mainTask.Service.PlcCode Select r).FirstOrDefault
                    Else
                    End If
                End If
            End If


            Return _plcService
        End Get
    End Property
#End Region


#Region "Relia"

    ''' <summary>
    ''' Resolves the reli service as PlcCode 20 followed by EidosReli, so EidosReli 3 gives 203; it
    ''' is only looked up when the code is nonzero and the carpet exists, otherwise the earlier
    ''' stored value is returned.
    ''' </summary>
    Protected Friend ReadOnly Property plc_reli As Service

        Get
            If Not PlcCarpet.EidosReli = 0 AndAlso Not Equals(Carpet, Nothing) Then

                _plc_reli = (From r In New XPQuery(Of Service)(Carpet.Session) Where r.PlcCode = CShort(String.Format("20{0}", PlcCarpet.EidosReli)) Select r).FirstOrDefault

            End If
            Return _plc_reli
        End Get
    End Property


    ''' <summary>
    ''' True when a reli service is resolved but no carpet task uses that service's OID; with no
    ''' resolved service there is nothing to update.
    ''' </summary>
    Protected Friend ReadOnly Property MustUpdateRelia As Boolean
        Get
            If Not Equals(plc_reli, Nothing) Then
                Dim rt As Task = (From t As Task In Carpet.CarpetDetails Where t.Service.OID = plc_reli.OID Select t).FirstOrDefault
                Return Equals(rt, Nothing)
            Else
                Return False
            End If

        End Get
    End Property


#End Region

#Region "Krosi"

    ''' <summary>
    ''' Same scheme as plc_reli with prefix 30, so EidosKrosi 4 maps to PlcCode 304.
    ''' </summary>
    Protected Friend ReadOnly Property plc_krosi As Service

        Get

            If Not PlcCarpet.EidosKrosi = 0 AndAlso Not Equals(Carpet, Nothing) Then
                _plc_krosi = (From r In New XPQuery(Of Service)(Carpet.Session) Where r.PlcCode = CShort(String.Format("30{0}", PlcCarpet.EidosKrosi)) Select r).FirstOrDefault

            End If
            Return _plc_krosi
        End Get
    End Property

    ''' <summary>
    ''' Mirrors MustUpdateRelia for the krosi service.
    ''' </summary>
    Protected Friend ReadOnly Property MustUpdateKrosia As Boolean
        Get
            If Not Equals(plc_krosi, Nothing) Then
                Dim rt As Task = (From t As Task In Carpet.CarpetDetails Where t.Service.OID = plc_krosi.OID Select t).FirstOrDefault
                Return Equals(rt, Nothing)
            Else
                Return False
            End If
        End Get
    End Property


#End Region

#End Region


#Region "Price List"

    ''' <summary>
    ''' Prefers the price list of the accepter on the invoice of the first Incoming record for this
    ''' carpet; with no such record or no carpet it falls back to the stored default named
    ''' PriceList. The receipt must be an Invoice for the cast to succeed, and the result is kept
    ''' for the instance's lifetime.
    ''' </summary>
    Protected Friend ReadOnly Property PriceList As PersistentObjects.Model.Pricelist
        Get
            If Equals(_PriceList, Nothing) Then
                If Not Equals(Carpet, Nothing) Then
                    Dim dbinc As Incoming = (From i In New XPQuery(Of Incoming)(uow) Where i.Carpet.OID = Carpet.OID Select i).FirstOrDefault
                    If Not Equals(dbinc, Nothing) Then
                        _PriceList = CType(dbinc.Receipt, Invoice).ACCEPTER.Pricelist
                    Else
                        _PriceList = CType(Data.Controler.dbHelper.Defaults.GetDefaultValue(uow, "PriceList"), Pricelist)
                    End If
                Else
                    _PriceList = CType(Data.Controler.dbHelper.Defaults.GetDefaultValue(uow, "PriceList"), Pricelist)
                End If
            End If
            Return _PriceList
        End Get
    End Property

#End Region


#Region "IDXDataErrorInfo interfaces"

    ''' <summary>
    ''' Supplies per-field feedback to the editors. The first four branches compare propertyName
    ''' with Is, which for strings is reference identity, so they match only when the caller passes
    ''' the same string instance as these literals; the reli and krosi branches compare by value.
    ''' The category and dimension checks read the _State field directly, so they are skipped only
    ''' after State has been evaluated to Missing, Finalized or Invoiced.
    ''' </summary>
    Public Sub GetPropertyError(propertyName As String, info As ErrorInfo) Implements IDXDataErrorInfo.GetPropertyError

        If propertyName Is "PlcCarpet.OID" Then
            ' For a locked carpet only ErrorText is set; ErrorType keeps whatever the caller
            ' supplied.
            If IsCarpetLocked Then
                info.ErrorText = String.Format("The '{0}' field cannot be empty", propertyName)
            End If

        ElseIf propertyName Is "PlcCarpet.Categorie" Then
            If Not (_State = Core.General.iCarpetState.Missing Or _State = Core.General.iCarpetState.Finalized Or _State = Core.General.iCarpetState.Invoiced) Then
                Select Case Equals(PlcdbCategory, Nothing)
                    Case False
                        ' A carpet with no category accepts whatever the PLC maps to, so no error
                        ' is shown.
                        If Not Equals(Carpet, Nothing) AndAlso Equals(Carpet.Categorie.OID, Guid.Empty) Then
                            info.ErrorType = ErrorType.None
                            Exit Sub
                        End If
                        ' TypeOfMatch is current here because PlcdbCategory was just evaluated by
                        ' the enclosing Select.
                        Select Case TypeOfMatch
                            Case MatchType.Unknown
                                info.ErrorType = ErrorType.Critical
                                info.ErrorText = "Δεν υπάρχει αντιστοίχιση κατηγορίας"
                            Case MatchType.Exact
                                info.ErrorType = ErrorType.None
                            Case MatchType.Related
                                info.ErrorType = ErrorType.Information
                                info.ErrorText = String.Format("Το είδος έχει εναλλακτική κατηγορία : {0}", Carpet.Categorie.DESCRIPTION)
                            Case MatchType.FollowCarpet
                                info.ErrorType = ErrorType.Information
                                info.ErrorText = "Θα αποδωθεί η κατηγορία του είδους της αποθηκης"
                        End Select
                    Case True
                        info.ErrorType = ErrorType.Critical
                        info.ErrorText = "Δεν υπάρχει αντιστοίχιση κατηγορίας"
                End Select


            End If

        ElseIf propertyName Is "PlcCarpet.LengthCalc" Then
            If Not (_State = Core.General.iCarpetState.Missing Or _State = Core.General.iCarpetState.Finalized Or _State = Core.General.iCarpetState.Invoiced) Then
                If Not Equals(PlcCarpet, Nothing) AndAlso Not Equals(Carpet, Nothing) Then
                    ' The warning appears only when the stored length is positive and differs
                    ' exactly, without rounding, from the PLC's calculated length; the message
                    ' shows the stored value to two decimals.
                    If Carpet.Length > 0 AndAlso Not Equals(PlcCarpet.LengthCalc, Carpet.Length) Then
                        info.ErrorType = ErrorType.Warning
                        info.ErrorText = String.Format("Το είδος στην αποθήκη έχει διαφορετικό μήκος : {0:0.00}", Carpet.Length)
                    End If
                End If
            End If

        ElseIf propertyName Is "PlcCarpet.WidthCalc" Then
            If Not (_State = Core.General.iCarpetState.Missing Or _State = Core.General.iCarpetState.Finalized Or _State = Core.General.iCarpetState.Invoiced) Then
                If Not Equals(PlcCarpet, Nothing) AndAlso Not Equals(Carpet, Nothing) Then
                    ' Same rule as the length check, applied to width.
                    If Carpet.Width > 0 AndAlso Not Equals(PlcCarpet.WidthCalc, Carpet.Width) Then
                        info.ErrorType = ErrorType.Warning
                        info.ErrorText = String.Format("Το είδος στην αποθήκη έχει διαφορετικό Πλάτος : {0:0.00}", Carpet.Width)
                    End If
                End If
            End If

        ElseIf propertyName = "PlcCarpet.EidosReli" Then
            ' The reli and krosi warnings are not gated by the state, so they also appear for
            ' finalized or invoiced carpets.
            If MustUpdateRelia Then
                info.ErrorType = ErrorType.Warning
                info.ErrorText = "Η εργασία δεν έχει ενημερωθεί"
            End If
        ElseIf propertyName = "PlcCarpet.EidosKrosi" Then
            If MustUpdateKrosia Then
                info.ErrorType = ErrorType.Warning
                info.ErrorText = "Η εργασία δεν έχει ενημερωθεί"
            End If

        End If
    End Sub

    ''' <summary>
    ''' Unknown is the default value, which leaves CategoryDiffers to compare category OIDs
    ''' directly.
    ''' </summary>
    Private Enum MatchType As Short
        Unknown
        Exact
        Related
        FollowCarpet
    End Enum

    ''' <summary>
    ''' No object-level error is reported; all feedback comes from GetPropertyError.
    ''' </summary>
    Public Sub GetError(info As ErrorInfo) Implements IDXDataErrorInfo.GetError

    End Sub
#End Region
#Region "Remarks "

    ''' <summary>
    ''' Converts a nonzero integer remark to its binary digits, left-padded to at least 16, so 5
    ''' gives 0000000000000101; text that is not a number, or zero, yields twelve zeros instead.
    ''' </summary>
    Private Function RemToHuman(Remark As String) As Object
        Dim Bremsa As String = ""
        Dim remsNumber As Long
        If Long.TryParse(Remark, remsNumber) AndAlso Not remsNumber = 0 Then
            Bremsa = Convert.ToString(remsNumber, 2).PadLeft(16, "0"c)
            Dim IremsNumber As Integer = Integer.Parse(Remark, Globalization.NumberStyles.Integer)

        Else
            Bremsa = Bremsa.PadLeft(12, "0"c)
        End If
        Return Bremsa
    End Function
    ''' <summary>
    ''' Passes through the PLC record's own text; RemToHuman is not involved.
    ''' </summary>
    Protected Friend ReadOnly Property HumanRems As String
        Get
            Return PlcCarpet.HumanRems
        End Get
    End Property

#End Region

#Region "IDipose Interface"

    Private disposedValue As Boolean
    ''' <summary>
    ''' Marks the instance disposed on the first call only; the disposing branch is empty, so
    ''' nothing is released.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not disposedValue Then
            If disposing Then
            End If

            disposedValue = True
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Μην αλλάξετε αυτόν τον κώδικα. Τοποθετήστε τον κώδικα καθαρισμού σε παρακάμπτουσα μέθοδο Dispose(disposing As Boolean)
        Dispose(disposing:=True)
    End Sub

#End Region

End Class
