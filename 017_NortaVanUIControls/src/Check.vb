' Compares a carpet record coming from outside with the carpet stored in the database, and turns
' the result into one iCarpetState for the UI along with DevExpress per-field error texts.
' CheckXmlCarpet wraps an MBNC record and derives a database key from its TRNC_CODE. It lazily
' loads the matching Carpet and category through the record's own session, then works out the
' state from lock, invoice, area and category checks. CheckUltraCarpet wraps a ScannedCarpet and a
' PrdCalcs result computed elsewhere, and maps that result's flag values to a state. Both classes
' resolve a price list once, from the carpet's first incoming record or else a stored default.
Option Strict On
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Xpo


Public Class CheckXmlCarpet
    Implements DevExpress.XtraEditors.DXErrorProvider.IDXDataErrorInfo

    Protected _XmlCarpet As Data.MobilePoint.MobileData.MBNC
    Protected _Carpet As Data.PersistentObjects.Model.Carpet
    Protected _OID As Long
    Private _dbCategorie As Data.PersistentObjects.Model.Categorie


    ''' <summary>
    ''' The unit of work is the session that loaded the MBNC record, so every query here runs in
    ''' that same session. CType throws if that session is not an oUnitOfWork.
    ''' </summary>
    Private ReadOnly Property uow As Data.BaseObjects.oUnitOfWork
        Get
            Return CType(_XmlCarpet.Session, Data.BaseObjects.oUnitOfWork)
        End Get
    End Property


    ''' <summary>
    ''' Builds the key used to find the stored Carpet. A 7-digit TRNC_CODE is split into its first
    ''' two and last five digits, so 1234567 becomes "20"+"12"+"000"+"34567" = 201200034567. Any
    ''' other length is used unchanged. The public OID property still returns the raw TRNC_CODE, not
    ''' this key.
    ''' </summary>
    Public Sub New(ByVal m As Data.MobilePoint.MobileData.MBNC)
        _XmlCarpet = m
        With m
            If .OID.TRNC_CODE.ToString.Length = 7 Then
                _OID = CLng(String.Format("20{0}000{1}", _XmlCarpet.OID.TRNC_CODE.ToString.Substring(0, 2), _XmlCarpet.OID.TRNC_CODE.ToString.Substring(2, 5)))
            ElseIf .OID.TRNC_CODE.ToString.Length = 12 Then
                _OID = .OID.TRNC_CODE
            Else
                _OID = .OID.TRNC_CODE

            End If
        End With
    End Sub

    ''' <summary>
    ''' Loads the Carpet once by the derived key and caches it. A miss returns Nothing, and because
    ''' the cache stays empty the lookup runs again on every later read.
    ''' </summary>
    Public ReadOnly Property Carpet As Data.PersistentObjects.Model.Carpet
        Get
            If Equals(_Carpet, Nothing) Then
                _Carpet = CType(uow.GetObjectByKey(GetType(Data.PersistentObjects.Model.Carpet), _OID), Data.PersistentObjects.Model.Carpet)
            End If
            Return _Carpet
        End Get
    End Property

    ''' <summary>
    ''' Checks run in a fixed order and the first match wins, so later checks can rely on a loaded
    ''' Carpet and, after IsPlcCarpetValid, a found dbCategorie. Example: stored 2.00 x 0 against
    ''' XML 2.00 x 3.00 gives DimensionsVary true but empty stored dimensions. Differs is then false
    ''' and IsEqual is false, so the state is NotEqual.
    ''' </summary>
    Public ReadOnly Property State As Core.General.iCarpetState
        Get
            State = Core.General.iCarpetState.NoState

            If Equals(Carpet, Nothing) Then
                State = Core.General.iCarpetState.NoMatch
            ElseIf IsCarpetLocked Then
                State = Core.General.iCarpetState.PlcLocked
            ElseIf IsInvoiced Then
                State = Core.General.iCarpetState.Invoiced
            ElseIf Not IsPlcCarpetValid Then
                State = Core.General.iCarpetState.Default
            ElseIf Differs Then
                State = Core.General.iCarpetState.NotEqualAndNotEmpty
            ElseIf IsEqual Then
                State = Core.General.iCarpetState.IsEqual
            ElseIf Not IsEqual Then
                State = Core.General.iCarpetState.NotEqual
            Else
                State = Core.General.iCarpetState.NoState
            End If
        End Get
    End Property

    Public ReadOnly Property IsCarpetLocked As Boolean
        Get
            If Not Equals(Carpet, Nothing) Then
                Return Carpet.Finalized
            End If
            Return False
        End Get
    End Property

    ''' <summary>
    ''' True when at least one Outgoing record points to this carpet. It reads Carpet.OID, so it
    ''' relies on State having already ruled out a missing Carpet.
    ''' </summary>
    Public ReadOnly Property IsInvoiced As Boolean
        Get
            Return New XPQuery(Of Data.PersistentObjects.Model.Outgoing)(uow).Where(Function(x) x.Carpet.OID = Carpet.OID).Count > 0
        End Get
    End Property

    Public ReadOnly Property XmlCarpet As Data.MobilePoint.MobileData.MBNC
        Get
            Return _XmlCarpet
        End Get
    End Property

    Public ReadOnly Property OID As Long
        Get
            Return XmlCarpet.OID.TRNC_CODE
        End Get
    End Property


    Public ReadOnly Property Categorie As Data.AlbeMex.Model.MTRC
        Get
            Return XmlCarpet.MTRC_ID
        End Get
    End Property

    ''' <summary>
    ''' Finds the database category whose OID equals the MTRC_ID carried by the XML record's
    ''' category and caches the first hit. A miss gives Nothing and repeats the query on the next
    ''' read.
    ''' </summary>
    Public ReadOnly Property dbCategorie As Data.PersistentObjects.Model.Categorie
        Get
            If Equals(_dbCategorie, Nothing) Then
                _dbCategorie = New XPQuery(Of Data.PersistentObjects.Model.Categorie)(uow).Where(Function(x) x.OID = XmlCarpet.MTRC_ID.MTRC_ID).FirstOrDefault
            End If
            Return _dbCategorie
        End Get
    End Property


#Region "Plc Properties"
    ''' <summary>
    ''' The XML record counts as valid only when its width times height, rounded to two decimals, is
    ''' positive and its category exists in the database with a non-empty OID. For example, 0.004 x
    ''' 1 rounds to 0 and fails.
    ''' </summary>
    Protected Friend ReadOnly Property IsPlcCarpetValid As Boolean
        Get
            '//Αν το είδος στο PLC το οποίο ελέγχουμε έχει λάθος διαστάσεις ή δεν βρέθηκε υπό την ζητούμενη κατηγορία
            '//τότε δεν πρέπει να αλλάξουμε τίποτα
            If Not Equals(XmlCarpet, Nothing) Then
                Return Decimal.Round(XmlCarpet.MBNC_WIDTH * XmlCarpet.MBNC_HEIGTH, 2) > 0 AndAlso Not Equals(dbCategorie, Nothing) AndAlso Not Equals(dbCategorie.OID, Guid.Empty)
            End If
            Return False

        End Get
    End Property

    ''' <summary>
    ''' Compares rounded areas, not single sides, so 2 x 3 and 3 x 2 match; a loaded Carpet is
    ''' required.
    ''' </summary>
    Protected Friend ReadOnly Property WHMatched As Boolean
        Get
            Return Equals(Decimal.Round(Carpet.Width * Carpet.Length, 2), Decimal.Round(XmlCarpet.MBNC_WIDTH * XmlCarpet.MBNC_HEIGTH, 2))
        End Get
    End Property

    Protected Friend ReadOnly Property CategorieMatced As Boolean
        Get
            Return Equals(Carpet.Categorie.OID, dbCategorie.OID)
        End Get
    End Property

    ''' <summary>
    ''' Equal means the same rounded area and the same category; both Carpet and dbCategorie must be
    ''' loaded.
    ''' </summary>
    Protected Friend ReadOnly Property IsEqual As Boolean
        Get
            Return Not DimensionsVary AndAlso Equals(dbCategorie.OID, Carpet.Categorie.OID)
        End Get
    End Property

    ''' <summary>
    ''' A size difference only counts as a conflict when the stored carpet already has both
    ''' dimensions. A stored carpet with a zero side is treated as not yet filled in.
    ''' </summary>
    Protected Friend ReadOnly Property Differs As Boolean
        Get
            Return DimensionsVary AndAlso Not IsCarpetDimensionsEmpty
        End Get
    End Property

    Protected Friend ReadOnly Property IsCarpetDimensionsEmpty As Boolean
        Get
            Return Equals(Carpet.Length, 0D) Or Equals(Carpet.Width, 0D)
        End Get
    End Property

    Protected Friend ReadOnly Property IsCarpetShelfEmpty As Boolean
        Get
            Return Equals(Carpet.Categorie.OID, Guid.Empty)
        End Get
    End Property

    ''' <summary>
    ''' True only when a stored dimension is zero and the stored category OID is also empty.
    ''' </summary>
    Protected Friend ReadOnly Property isCarpetEmpty As Boolean
        Get
            Return IsCarpetDimensionsEmpty AndAlso IsCarpetShelfEmpty
        End Get
    End Property

    ''' <summary>
    ''' Rounds both areas to two decimals before comparing, so 1.234 x 1 (1.23) and 1.23 x 1 count
    ''' as the same. Without a loaded Carpet it reports no variation.
    ''' </summary>
    Protected Friend ReadOnly Property DimensionsVary As Boolean
        Get
            ' ''// Αν το Βdc δεν διαφέρει από την βάση τότε
            '//Δεν αλλάζουμε τίποτα
            If Not Equals(Carpet, Nothing) Then
                Return Not Equals(Math.Round(Carpet.Length * Carpet.Width, 2), Math.Round(XmlCarpet.MBNC_HEIGTH * XmlCarpet.MBNC_WIDTH, 2))
            End If
            Return False
        End Get
    End Property


    ''' <summary>
    ''' True when the stored carpet has no category yet but the XML one maps to a real category, so
    ''' the value can be filled in rather than overwritten.
    ''' </summary>
    Protected Friend ReadOnly Property MustUpdateCategorie As Boolean
        Get
            '//Όταν το είδος δεν έχει εισαχθεί
            Return Equals(Carpet.Categorie.OID, Guid.Empty) AndAlso Not Equals(dbCategorie.OID, Guid.Empty)
        End Get
    End Property

    ''' <summary>
    ''' The same rule applied to size: the stored area rounds to zero while the XML area is
    ''' positive.
    ''' </summary>
    Protected Friend ReadOnly Property MustUpdateDimensions As Boolean
        Get
            Return Decimal.Round(Carpet.Width * Carpet.Length, 2) = 0 AndAlso Decimal.Round(XmlCarpet.MBNC_WIDTH * XmlCarpet.MBNC_HEIGTH, 2) > 0
        End Get
    End Property


    ''' <summary>
    ''' Resolved once and cached in _PriceList. The first Incoming record for the carpet supplies
    ''' the ACCEPTER price list of its receipt, read as an Invoice. With no incoming record or no
    ''' carpet, the stored "PriceList" default is used and cached instead.
    ''' </summary>
    Protected Friend ReadOnly Property PriceList As Data.PersistentObjects.Model.Pricelist
        Get
            If Equals(_PriceList, Nothing) Then
                If Not Equals(Carpet, Nothing) Then
                    Dim i = New XPQuery(Of Data.PersistentObjects.Model.Incoming)(uow).Where(Function(a) a.Carpet.OID = Carpet.OID).Select(Function(x) x).FirstOrDefault
                    If Not Equals(i, Nothing) Then
                        _PriceList = CType(i.Receipt, Data.PersistentObjects.Model.Invoice).ACCEPTER.Pricelist
                    Else
                        _PriceList = CType(Data.Controler.dbHelper.Defaults.GetDefaultValue(uow, "PriceList"), Data.PersistentObjects.Model.Pricelist)
                    End If
                Else
                    _PriceList = CType(Data.Controler.dbHelper.Defaults.GetDefaultValue(uow, "PriceList"), Data.PersistentObjects.Model.Pricelist)
                End If
            End If
            Return _PriceList
        End Get
    End Property


    Protected _PriceList As Data.PersistentObjects.Model.Pricelist

#End Region


#Region "IDxDataInfo Interface"
    ''' <summary>
    ''' Supplies per-field error text to DevExpress editors bound to paths such as
    ''' "XmlCarpet.MBNC_HEIGTH". The dimension and position branches act only when both the XML
    ''' record and the stored carpet are present.
    ''' </summary>
    Public Sub GetPropertyError(propertyName As String, info As ErrorInfo) Implements IDXDataErrorInfo.GetPropertyError
        If propertyName Is "PlcCarpet.OID" Then
            If IsCarpetLocked Then
                info.ErrorText = String.Format("The '{0}' field cannot be empty", propertyName)
                Return
            End If
        ElseIf propertyName Is "XmlCarpet.MBNC_HEIGTH" Then
            If Not Equals(XmlCarpet, Nothing) AndAlso Not Equals(Carpet, Nothing) Then
                ' A positive stored length that differs from the XML height is reported as a
                ' conflict, while a zero stored length is reported as needing an update.
                If Carpet.Length > 0D AndAlso Not Equals(XmlCarpet.MBNC_HEIGTH, Carpet.Length) Then
                    info.ErrorType = ErrorType.Critical
                    info.ErrorText = $"Το είδος στην αποθήκη έχει διαφορετικό μήκος : {Carpet.Length:0.00}"
                    Return
                ElseIf Carpet.Length = 0D AndAlso Not Equals(XmlCarpet.MBNC_HEIGTH, Carpet.Length) Then
                    info.ErrorType = ErrorType.Critical
                    info.ErrorText = $"Το μήκος χρειάζεται ενημέρωση ({Carpet.Width:0.00})"
                End If
            End If
        ElseIf propertyName Is "XmlCarpet.MBNC_WIDTH" Then
            If Not Equals(XmlCarpet, Nothing) AndAlso Not Equals(Carpet, Nothing) Then
                ' Width follows the same two cases as length: a positive stored width that differs
                ' conflicts, and a zero one needs updating.
                If Carpet.Width > 0D AndAlso Not Equals(XmlCarpet.MBNC_WIDTH, Carpet.Width) Then
                    info.ErrorType = ErrorType.Critical
                    info.ErrorText = $"Το είδος στην αποθήκη έχει διαφορετικό Πλάτος : {Carpet.Width:0.00}"
                    Return
                ElseIf Carpet.Width = 0D AndAlso Not Equals(XmlCarpet.MBNC_WIDTH, Carpet.Width) Then
                    info.ErrorType = ErrorType.Critical
                    info.ErrorText = $"Το πλατος χρειάζεται ενημέρωση ({Carpet.Width:0.00})"
                    Return
                End If
            End If
        ElseIf propertyName Is "XmlCarpet.MBNC_POSITION" Then
            If Not Equals(XmlCarpet, Nothing) AndAlso Not Equals(Carpet, Nothing) Then
                ' Position is only checked when the stored carpet already has a shelf; the XML
                ' position's STGL_ID is compared with that shelf's OID.
                If Not Equals(Carpet.Shelf.OID, Guid.Empty) AndAlso Not Equals(Carpet.Shelf.OID, XmlCarpet.MBNC_POSITION.STGL_ID) Then
                    info.ErrorType = ErrorType.Critical
                    info.ErrorText = $"Το είδος στην αποθήκη έχει διαφορετική θέση : {Carpet.Shelf.DESCRIPTION}"
                End If
            End If

        End If
    End Sub
    Public Sub GetError(info As ErrorInfo) Implements IDXDataErrorInfo.GetError
    End Sub
#End Region

    Private Function RemToHuman(ByVal Remark As String) As Object
        Dim Q As String = ""

        Dim ToCheck As Int64 = 0
        If Int64.TryParse(Remark, ToCheck) AndAlso ToCheck <> 0 Then
            Q = Convert.ToString(ToCheck, 2).PadLeft(12, "0"c)
            Integer.Parse(Remark, System.Globalization.NumberStyles.Integer)

        Else
            Q = Q.PadLeft(12, "0"c)
        End If
        Return Q

    End Function

End Class

''' <summary>
''' Makes no comparison of its own: it reads the flag values of a PrdCalcs built by the caller and
''' maps them to a state.
''' </summary>
Public Class CheckUltraCarpet
    Implements DevExpress.XtraEditors.DXErrorProvider.IDXDataErrorInfo

    Protected _UltraCarpet As Data.PersistentObjects.Model.ScannedCarpet

    Protected _Carpet As Data.PersistentObjects.Model.Carpet
    Protected _Check As PrdCalcs
    Protected _OID As Long


    ''' <summary>
    ''' Prefers the scanned record's session, then the carpet's; with neither set it returns
    ''' Nothing.
    ''' </summary>
    Private ReadOnly Property uow As Data.BaseObjects.oUnitOfWork
        Get
            If Not Equals(_UltraCarpet, Nothing) Then
                Return CType(_UltraCarpet.Session, Data.BaseObjects.oUnitOfWork)
            ElseIf Not Equals(_Carpet, Nothing) Then
                Return CType(_Carpet.Session, Data.BaseObjects.oUnitOfWork)
            End If
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Scanned must be non-null because its OID is read here. Carpet may be Nothing and is then
    ''' loaded lazily by the same OID.
    ''' </summary>
    Public Sub New(ByVal Scanned As Data.PersistentObjects.Model.ScannedCarpet, ByVal Carpet As Data.PersistentObjects.Model.Carpet, ByVal Checks As PrdCalcs)
        _UltraCarpet = Scanned
        _Carpet = Carpet
        _Check = Checks
        _OID = Scanned.OID
    End Sub

    Public ReadOnly Property UltraCarpet As Data.PersistentObjects.Model.ScannedCarpet
        Get
            Return _UltraCarpet
        End Get
    End Property

    ''' <summary>
    ''' Loads the Carpet whose key equals the scanned OID, passing True so XPO reads it from the
    ''' database rather than only the session cache. Any exception leaves Nothing, and the lookup is
    ''' tried again on the next read.
    ''' </summary>
    Public ReadOnly Property Carpet As Data.PersistentObjects.Model.Carpet
        Get
            If Equals(_Carpet, Nothing) Then
                Try
                    _Carpet = CType(_UltraCarpet.Session.GetObjectByKey(GetType(Data.PersistentObjects.Model.Carpet), _UltraCarpet.OID, True), Data.PersistentObjects.Model.Carpet)
                Catch ex As Exception
                    _Carpet = Nothing
                End Try

            End If

            Return _Carpet
        End Get
    End Property

    Public ReadOnly Property Check As PrdCalcs
        Get
            Return _Check
        End Get
    End Property

    Public ReadOnly Property OID As Int64
        Get
            Return UltraCarpet.OID
        End Get
    End Property

    ''' <summary>
    ''' The flags are tested for -1, 0 and 1, and the first matching branch wins. Finalized and Timo
    ''' are checked before the carpet lookup, so a locked or invoiced scan reports that even without
    ''' a stored match. Any -1 flag gives NotEqualAndNotEmpty before any other comparison.
    ''' </summary>
    Public ReadOnly Property State As Core.General.iCarpetState
        Get
            'check if carpet is locked
            If Check.Finalized Then
                Return Core.General.iCarpetState.PlcLocked
            ElseIf Check.Timo Then
                Return Core.General.iCarpetState.Invoiced
            ElseIf Equals(Carpet, Nothing) Then
                Return Core.General.iCarpetState.NoMatch
            ElseIf Check.Category = -1 Or Check.Quality = -1 Or Check.Dims = -1 Or Check.Shelf = -1 Or Check.Ums = -1 Or Check.Uos = -1 Or Check.Ubs = -1 Then
                Return Core.General.iCarpetState.NotEqualAndNotEmpty
            ElseIf Check.Category = 1 And Check.Quality = 1 And Check.Dims = 0 Then
                'dims are empty so replace them
                If Carpet.Width * Carpet.Length > 0 Then
                    ' With Category and Quality at 1 and Dims at 0, a stored carpet with positive
                    ' area gives NotEqual, and an area of zero gives Default.
                    Return Core.General.iCarpetState.NotEqual
                Else
                    Return Core.General.iCarpetState.Default
                End If
            ElseIf Check.Category = 0 And Check.Quality = 1 And Check.Dims = 0 Or
                        Check.Category = 0 And Check.Quality = 1 And Check.Dims = 1 Then
                ' VB's And binds tighter than Or, so this branch reads as Category 0 and Quality 1
                ' with Dims either 0 or 1.
                Return Core.General.iCarpetState.NotEqual
            ElseIf Check.Category = 0 And Check.Quality = 0 And Check.Dims = 0 And Check.Shelf = 0 And Check.Ums = 0 And Check.Uos = 0 And Check.Ubs = 0 Then
                ' All seven flags at 0 means the scan matches the stored carpet.
                Return Core.General.iCarpetState.IsEqual
            ElseIf Check.Shelf = 1 Or Check.Shelf = -1 Then
                ' Example: Category, Quality and Dims at 0 with Shelf at 1 fails the all-zero test
                ' above and lands here as NotEqualModifiedShelf.
                Return Core.General.iCarpetState.NotEqualModifiedShelf
            ElseIf (Check.Category = 0 AndAlso Check.Quality = 0 AndAlso Check.Dims = 1) OrElse
                      (Check.Category = 1 AndAlso Check.Dims = 0) OrElse
                      (Check.Category = 1 AndAlso Check.Dims = 1) Then
                Return Core.General.iCarpetState.NotEqual
            ElseIf Check.Category = 0 AndAlso Check.Quality = 0 AndAlso Check.Dims = 0 AndAlso (Check.Ums = 1 Or Check.Uos = 1 Or Check.Ubs = 1) Then
                ' Reached only when Category, Quality, Dims and Shelf are 0 and a units flag is 1.
                ' For example, Ums at 1 gives NotEqualModifiedUnits.
                Return Core.General.iCarpetState.NotEqualModifiedUnits
            End If

            ' Any flag combination not matched above falls through to NoState.
            Return Core.General.iCarpetState.NoState
        End Get

    End Property

#Region "Plc Properties"
    ''' <summary>
    ''' Cached like the CheckXmlCarpet version, but it takes Receipt.Pricelist directly. If reading
    ''' it throws, or there is no incoming record or no carpet, the stored "Pricelist" default is
    ''' used.
    ''' </summary>
    Protected Friend ReadOnly Property PriceList As Data.PersistentObjects.Model.Pricelist
        Get

            If Equals(_PriceList, Nothing) Then
                If Not Equals(Carpet, Nothing) Then
                    Dim i = New XPQuery(Of Data.PersistentObjects.Model.Incoming)(uow).Where(Function(a) a.Carpet.OID = Carpet.OID).Select(Function(x) x).FirstOrDefault
                    If Not Equals(i, Nothing) Then
                        Try
                            _PriceList = i.Receipt.Pricelist
                        Catch ex As Exception
                            _PriceList = CType(Data.Controler.dbHelper.Defaults.GetDefaultValue(uow, "Pricelist"), Data.PersistentObjects.Model.Pricelist)
                        End Try

                    Else
                        _PriceList = CType(Data.Controler.dbHelper.Defaults.GetDefaultValue(uow, "Pricelist"), Data.PersistentObjects.Model.Pricelist)
                    End If
                Else
                    _PriceList = CType(Data.Controler.dbHelper.Defaults.GetDefaultValue(uow, "Pricelist"), Data.PersistentObjects.Model.Pricelist)
                End If
            End If
            Return _PriceList
        End Get
    End Property
    Protected _PriceList As Data.PersistentObjects.Model.Pricelist

#End Region


#Region "IDxDataInfo Interface"
    Public Sub GetPropertyError(propertyName As String, info As ErrorInfo) Implements IDXDataErrorInfo.GetPropertyError
    End Sub
    Public Sub GetError(info As ErrorInfo) Implements IDXDataErrorInfo.GetError
    End Sub
#End Region

    Private Function RemToHuman(ByVal Remark As String) As Object
        Dim Q As String = ""

        Dim ToCheck As Int64 = 0
        If Int64.TryParse(Remark, ToCheck) AndAlso ToCheck <> 0 Then
            Q = Convert.ToString(ToCheck, 2).PadLeft(12, "0"c)
            Integer.Parse(Remark, System.Globalization.NumberStyles.Integer)

        Else
            Q = Q.PadLeft(12, "0"c)
        End If
        Return Q

    End Function

End Class
