Option Strict On
Option Explicit On


'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"), _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
 Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
Public Class XtraSpreadsheetFunctionName

    Private Shared resourceMan As Global.System.Resources.ResourceManager

    Private Shared resourceCulture As Global.System.Globalization.CultureInfo

    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
    Friend Sub New()
        MyBase.New()
    End Sub

    '''<summary>
    '''  Returns the cached ResourceManager instance used by this class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Core.Resources.DevExpress.XtraSpreadsheetFunctionName", GetType(XtraSpreadsheetFunctionName).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property

    '''<summary>
    '''  Overrides the current thread's CurrentUICulture property for all
    '''  resource lookups using this strongly typed resource class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Shared Property Culture() As Global.System.Globalization.CultureInfo
        Get
            Return resourceCulture
        End Get
        Set(ByVal value As Global.System.Globalization.CultureInfo)
            resourceCulture = value
        End Set
    End Property

    '''<summary>
    '''  Looks up a localized string similar to And.
    '''</summary>
    Public Shared ReadOnly Property _And() As String
        Get
            Return ResourceManager.GetString("And", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Call.
    '''</summary>
    Public Shared ReadOnly Property _Call() As String
        Get
            Return ResourceManager.GetString("Call", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Char.
    '''</summary>
    Public Shared ReadOnly Property _Char() As String
        Get
            Return ResourceManager.GetString("Char", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Date.
    '''</summary>
    Public Shared ReadOnly Property _Date() As String
        Get
            Return ResourceManager.GetString("Date", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Decimal.
    '''</summary>
    Public Shared ReadOnly Property _Decimal() As String
        Get
            Return ResourceManager.GetString("Decimal", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to False.
    '''</summary>
    Public Shared ReadOnly Property _False() As String
        Get
            Return ResourceManager.GetString("False", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to If.
    '''</summary>
    Public Shared ReadOnly Property _If() As String
        Get
            Return ResourceManager.GetString("If", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Mod.
    '''</summary>
    Public Shared ReadOnly Property _Mod() As String
        Get
            Return ResourceManager.GetString("Mod", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Not.
    '''</summary>
    Public Shared ReadOnly Property _Not() As String
        Get
            Return ResourceManager.GetString("Not", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Or.
    '''</summary>
    Public Shared ReadOnly Property _Or() As String
        Get
            Return ResourceManager.GetString("Or", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Single.
    '''</summary>
    Public Shared ReadOnly Property _Single() As String
        Get
            Return ResourceManager.GetString("Single", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to True.
    '''</summary>
    Public Shared ReadOnly Property _True() As String
        Get
            Return ResourceManager.GetString("True", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Unicode.
    '''</summary>
    Public Shared ReadOnly Property _Unicode() As String
        Get
            Return ResourceManager.GetString("Unicode", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Xor.
    '''</summary>
    Public Shared ReadOnly Property _XOr() As String
        Get
            Return ResourceManager.GetString("XOr", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Abs.
    '''</summary>
    Public Shared ReadOnly Property Abs() As String
        Get
            Return ResourceManager.GetString("Abs", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Accrint.
    '''</summary>
    Public Shared ReadOnly Property Accrint() As String
        Get
            Return ResourceManager.GetString("Accrint", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Accrintm.
    '''</summary>
    Public Shared ReadOnly Property Accrintm() As String
        Get
            Return ResourceManager.GetString("Accrintm", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ACos.
    '''</summary>
    Public Shared ReadOnly Property ACos() As String
        Get
            Return ResourceManager.GetString("ACos", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ACosH.
    '''</summary>
    Public Shared ReadOnly Property ACosH() As String
        Get
            Return ResourceManager.GetString("ACosH", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ACot.
    '''</summary>
    Public Shared ReadOnly Property ACot() As String
        Get
            Return ResourceManager.GetString("ACot", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ACotH.
    '''</summary>
    Public Shared ReadOnly Property ACotH() As String
        Get
            Return ResourceManager.GetString("ACotH", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Address.
    '''</summary>
    Public Shared ReadOnly Property Address() As String
        Get
            Return ResourceManager.GetString("Address", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Address.
    '''</summary>
    Public Shared ReadOnly Property AddressInfo() As String
        Get
            Return ResourceManager.GetString("AddressInfo", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Aggregate.
    '''</summary>
    Public Shared ReadOnly Property Aggregate() As String
        Get
            Return ResourceManager.GetString("Aggregate", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Amordegrc.
    '''</summary>
    Public Shared ReadOnly Property Amordegrc() As String
        Get
            Return ResourceManager.GetString("Amordegrc", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Amorlinc.
    '''</summary>
    Public Shared ReadOnly Property Amorlinc() As String
        Get
            Return ResourceManager.GetString("Amorlinc", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Arabic.
    '''</summary>
    Public Shared ReadOnly Property Arabic() As String
        Get
            Return ResourceManager.GetString("Arabic", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Areas.
    '''</summary>
    Public Shared ReadOnly Property Areas() As String
        Get
            Return ResourceManager.GetString("Areas", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Asc.
    '''</summary>
    Public Shared ReadOnly Property Asc() As String
        Get
            Return ResourceManager.GetString("Asc", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ASin.
    '''</summary>
    Public Shared ReadOnly Property ASin() As String
        Get
            Return ResourceManager.GetString("ASin", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ASinH.
    '''</summary>
    Public Shared ReadOnly Property ASinH() As String
        Get
            Return ResourceManager.GetString("ASinH", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ATan.
    '''</summary>
    Public Shared ReadOnly Property ATan() As String
        Get
            Return ResourceManager.GetString("ATan", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ATan2.
    '''</summary>
    Public Shared ReadOnly Property ATan2() As String
        Get
            Return ResourceManager.GetString("ATan2", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ATanH.
    '''</summary>
    Public Shared ReadOnly Property ATanH() As String
        Get
            Return ResourceManager.GetString("ATanH", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to AutoCalcMode.
    '''</summary>
    Public Shared ReadOnly Property AutoCalcMode() As String
        Get
            Return ResourceManager.GetString("AutoCalcMode", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Avedev.
    '''</summary>
    Public Shared ReadOnly Property Avedev() As String
        Get
            Return ResourceManager.GetString("Avedev", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Average.
    '''</summary>
    Public Shared ReadOnly Property Average() As String
        Get
            Return ResourceManager.GetString("Average", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to AverageA.
    '''</summary>
    Public Shared ReadOnly Property AverageA() As String
        Get
            Return ResourceManager.GetString("AverageA", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to AverageIf.
    '''</summary>
    Public Shared ReadOnly Property AverageIf() As String
        Get
            Return ResourceManager.GetString("AverageIf", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to AverageIfs.
    '''</summary>
    Public Shared ReadOnly Property AverageIfs() As String
        Get
            Return ResourceManager.GetString("AverageIfs", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to BahtText.
    '''</summary>
    Public Shared ReadOnly Property BahtText() As String
        Get
            Return ResourceManager.GetString("BahtText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Base.
    '''</summary>
    Public Shared ReadOnly Property Base() As String
        Get
            Return ResourceManager.GetString("Base", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to BesselI.
    '''</summary>
    Public Shared ReadOnly Property BesselI() As String
        Get
            Return ResourceManager.GetString("BesselI", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to BesselJ.
    '''</summary>
    Public Shared ReadOnly Property BesselJ() As String
        Get
            Return ResourceManager.GetString("BesselJ", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to BesselK.
    '''</summary>
    Public Shared ReadOnly Property BesselK() As String
        Get
            Return ResourceManager.GetString("BesselK", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to BesselY.
    '''</summary>
    Public Shared ReadOnly Property BesselY() As String
        Get
            Return ResourceManager.GetString("BesselY", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to BetaDist.
    '''</summary>
    Public Shared ReadOnly Property BetaDist() As String
        Get
            Return ResourceManager.GetString("BetaDist", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to BetaDistCompatibility.
    '''</summary>
    Public Shared ReadOnly Property BetaDistCompatibility() As String
        Get
            Return ResourceManager.GetString("BetaDistCompatibility", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to BetaInv.
    '''</summary>
    Public Shared ReadOnly Property BetaDotInv() As String
        Get
            Return ResourceManager.GetString("BetaDotInv", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to BetaInv.
    '''</summary>
    Public Shared ReadOnly Property BetaInv() As String
        Get
            Return ResourceManager.GetString("BetaInv", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Bin2Dec.
    '''</summary>
    Public Shared ReadOnly Property Bin2Dec() As String
        Get
            Return ResourceManager.GetString("Bin2Dec", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Bin2Hex.
    '''</summary>
    Public Shared ReadOnly Property Bin2Hex() As String
        Get
            Return ResourceManager.GetString("Bin2Hex", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Bin2Oct.
    '''</summary>
    Public Shared ReadOnly Property Bin2Oct() As String
        Get
            Return ResourceManager.GetString("Bin2Oct", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to BinomDist.
    '''</summary>
    Public Shared ReadOnly Property BinomDist() As String
        Get
            Return ResourceManager.GetString("BinomDist", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to BinomDistRange.
    '''</summary>
    Public Shared ReadOnly Property BinomDistRange() As String
        Get
            Return ResourceManager.GetString("BinomDistRange", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to BinomDist.
    '''</summary>
    Public Shared ReadOnly Property BinomDotDist() As String
        Get
            Return ResourceManager.GetString("BinomDotDist", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to BinomInv.
    '''</summary>
    Public Shared ReadOnly Property BinomDotInv() As String
        Get
            Return ResourceManager.GetString("BinomDotInv", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to BitAnd.
    '''</summary>
    Public Shared ReadOnly Property BitAnd() As String
        Get
            Return ResourceManager.GetString("BitAnd", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to BitLShift.
    '''</summary>
    Public Shared ReadOnly Property BitLShift() As String
        Get
            Return ResourceManager.GetString("BitLShift", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to BitOr.
    '''</summary>
    Public Shared ReadOnly Property BitOr() As String
        Get
            Return ResourceManager.GetString("BitOr", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to BitRShift.
    '''</summary>
    Public Shared ReadOnly Property BitRShift() As String
        Get
            Return ResourceManager.GetString("BitRShift", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to BitXor.
    '''</summary>
    Public Shared ReadOnly Property BitXor() As String
        Get
            Return ResourceManager.GetString("BitXor", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Ceiling.
    '''</summary>
    Public Shared ReadOnly Property Ceiling() As String
        Get
            Return ResourceManager.GetString("Ceiling", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to CeilingPrecise.
    '''</summary>
    Public Shared ReadOnly Property CeilingDotPrecise() As String
        Get
            Return ResourceManager.GetString("CeilingDotPrecise", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to CeilingMath.
    '''</summary>
    Public Shared ReadOnly Property CeilingMath() As String
        Get
            Return ResourceManager.GetString("CeilingMath", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Cell.
    '''</summary>
    Public Shared ReadOnly Property Cell() As String
        Get
            Return ResourceManager.GetString("Cell", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ChiDist.
    '''</summary>
    Public Shared ReadOnly Property ChiDist() As String
        Get
            Return ResourceManager.GetString("ChiDist", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ChiDist.
    '''</summary>
    Public Shared ReadOnly Property ChiInv() As String
        Get
            Return ResourceManager.GetString("ChiInv", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ChisqDotDist.
    '''</summary>
    Public Shared ReadOnly Property ChisqDotDist() As String
        Get
            Return ResourceManager.GetString("ChisqDotDist", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ChisqDotDistDotRt.
    '''</summary>
    Public Shared ReadOnly Property ChisqDotDistDotRt() As String
        Get
            Return ResourceManager.GetString("ChisqDotDistDotRt", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ChisqDotInv.
    '''</summary>
    Public Shared ReadOnly Property ChisqDotInv() As String
        Get
            Return ResourceManager.GetString("ChisqDotInv", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ChisqDotInvDotRt.
    '''</summary>
    Public Shared ReadOnly Property ChisqDotInvDotRt() As String
        Get
            Return ResourceManager.GetString("ChisqDotInvDotRt", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ChisqDotTest.
    '''</summary>
    Public Shared ReadOnly Property ChisqDotTest() As String
        Get
            Return ResourceManager.GetString("ChisqDotTest", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ChiTest.
    '''</summary>
    Public Shared ReadOnly Property ChiTest() As String
        Get
            Return ResourceManager.GetString("ChiTest", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Choose.
    '''</summary>
    Public Shared ReadOnly Property Choose() As String
        Get
            Return ResourceManager.GetString("Choose", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Clean.
    '''</summary>
    Public Shared ReadOnly Property Clean() As String
        Get
            Return ResourceManager.GetString("Clean", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Code.
    '''</summary>
    Public Shared ReadOnly Property Code() As String
        Get
            Return ResourceManager.GetString("Code", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Color.
    '''</summary>
    Public Shared ReadOnly Property ColorInfo() As String
        Get
            Return ResourceManager.GetString("ColorInfo", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Column.
    '''</summary>
    Public Shared ReadOnly Property Column() As String
        Get
            Return ResourceManager.GetString("Column", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Column.
    '''</summary>
    Public Shared ReadOnly Property ColumnInfo() As String
        Get
            Return ResourceManager.GetString("ColumnInfo", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Columns.
    '''</summary>
    Public Shared ReadOnly Property Columns() As String
        Get
            Return ResourceManager.GetString("Columns", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Combin.
    '''</summary>
    Public Shared ReadOnly Property Combin() As String
        Get
            Return ResourceManager.GetString("Combin", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to CombinA.
    '''</summary>
    Public Shared ReadOnly Property CombinA() As String
        Get
            Return ResourceManager.GetString("CombinA", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Complex.
    '''</summary>
    Public Shared ReadOnly Property Complex() As String
        Get
            Return ResourceManager.GetString("Complex", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Concat.
    '''</summary>
    Public Shared ReadOnly Property Concat() As String
        Get
            Return ResourceManager.GetString("Concat", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Concatenate.
    '''</summary>
    Public Shared ReadOnly Property Concatenate() As String
        Get
            Return ResourceManager.GetString("Concatenate", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Confidence.
    '''</summary>
    Public Shared ReadOnly Property Confidence() As String
        Get
            Return ResourceManager.GetString("Confidence", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ConfidenceT.
    '''</summary>
    Public Shared ReadOnly Property ConfidenceDotT() As String
        Get
            Return ResourceManager.GetString("ConfidenceDotT", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ConfidenceNorm.
    '''</summary>
    Public Shared ReadOnly Property ConfidenceNorm() As String
        Get
            Return ResourceManager.GetString("ConfidenceNorm", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Contents.
    '''</summary>
    Public Shared ReadOnly Property ContentsInfo() As String
        Get
            Return ResourceManager.GetString("ContentsInfo", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Convert.
    '''</summary>
    Public Shared ReadOnly Property Convert() As String
        Get
            Return ResourceManager.GetString("Convert", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Correl.
    '''</summary>
    Public Shared ReadOnly Property Correl() As String
        Get
            Return ResourceManager.GetString("Correl", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Cos.
    '''</summary>
    Public Shared ReadOnly Property Cos() As String
        Get
            Return ResourceManager.GetString("Cos", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to CosH.
    '''</summary>
    Public Shared ReadOnly Property CosH() As String
        Get
            Return ResourceManager.GetString("CosH", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Cot.
    '''</summary>
    Public Shared ReadOnly Property Cot() As String
        Get
            Return ResourceManager.GetString("Cot", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to CotH.
    '''</summary>
    Public Shared ReadOnly Property CotH() As String
        Get
            Return ResourceManager.GetString("CotH", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Count.
    '''</summary>
    Public Shared ReadOnly Property Count() As String
        Get
            Return ResourceManager.GetString("Count", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to CountA.
    '''</summary>
    Public Shared ReadOnly Property CountA() As String
        Get
            Return ResourceManager.GetString("CountA", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to CountBlank.
    '''</summary>
    Public Shared ReadOnly Property CountBlank() As String
        Get
            Return ResourceManager.GetString("CountBlank", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to CountIf.
    '''</summary>
    Public Shared ReadOnly Property CountIf() As String
        Get
            Return ResourceManager.GetString("CountIf", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to CountIfs.
    '''</summary>
    Public Shared ReadOnly Property CountIfs() As String
        Get
            Return ResourceManager.GetString("CountIfs", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to CoupDaybs.
    '''</summary>
    Public Shared ReadOnly Property CoupDaybs() As String
        Get
            Return ResourceManager.GetString("CoupDaybs", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to CoupDays.
    '''</summary>
    Public Shared ReadOnly Property CoupDays() As String
        Get
            Return ResourceManager.GetString("CoupDays", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to CoupDaysnc.
    '''</summary>
    Public Shared ReadOnly Property CoupDaysnc() As String
        Get
            Return ResourceManager.GetString("CoupDaysnc", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Coupncd.
    '''</summary>
    Public Shared ReadOnly Property Coupncd() As String
        Get
            Return ResourceManager.GetString("Coupncd", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to CoupNum.
    '''</summary>
    Public Shared ReadOnly Property CoupNum() As String
        Get
            Return ResourceManager.GetString("CoupNum", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Couppcd.
    '''</summary>
    Public Shared ReadOnly Property Couppcd() As String
        Get
            Return ResourceManager.GetString("Couppcd", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Covar.
    '''</summary>
    Public Shared ReadOnly Property Covar() As String
        Get
            Return ResourceManager.GetString("Covar", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Covariance.P.
    '''</summary>
    Public Shared ReadOnly Property CovarianceP() As String
        Get
            Return ResourceManager.GetString("CovarianceP", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Covariance.S.
    '''</summary>
    Public Shared ReadOnly Property CovarianceS() As String
        Get
            Return ResourceManager.GetString("CovarianceS", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to CritBinom.
    '''</summary>
    Public Shared ReadOnly Property CritBinom() As String
        Get
            Return ResourceManager.GetString("CritBinom", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Csc.
    '''</summary>
    Public Shared ReadOnly Property Csc() As String
        Get
            Return ResourceManager.GetString("Csc", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to CscH.
    '''</summary>
    Public Shared ReadOnly Property CscH() As String
        Get
            Return ResourceManager.GetString("CscH", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to CubeKpiMember.
    '''</summary>
    Public Shared ReadOnly Property CubeKpiMember() As String
        Get
            Return ResourceManager.GetString("CubeKpiMember", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to CubeMember.
    '''</summary>
    Public Shared ReadOnly Property CubeMember() As String
        Get
            Return ResourceManager.GetString("CubeMember", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to CubeMemberProperty.
    '''</summary>
    Public Shared ReadOnly Property CubeMemberProperty() As String
        Get
            Return ResourceManager.GetString("CubeMemberProperty", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to CubeRankedMember.
    '''</summary>
    Public Shared ReadOnly Property CubeRankedMember() As String
        Get
            Return ResourceManager.GetString("CubeRankedMember", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to CubeSet.
    '''</summary>
    Public Shared ReadOnly Property CubeSet() As String
        Get
            Return ResourceManager.GetString("CubeSet", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to CubeSetCount.
    '''</summary>
    Public Shared ReadOnly Property CubeSetCount() As String
        Get
            Return ResourceManager.GetString("CubeSetCount", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to CubeValue.
    '''</summary>
    Public Shared ReadOnly Property CubeValue() As String
        Get
            Return ResourceManager.GetString("CubeValue", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to CumIpmt.
    '''</summary>
    Public Shared ReadOnly Property CumIpmt() As String
        Get
            Return ResourceManager.GetString("CumIpmt", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to CumPrinc.
    '''</summary>
    Public Shared ReadOnly Property CumPrinc() As String
        Get
            Return ResourceManager.GetString("CumPrinc", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to DateDif.
    '''</summary>
    Public Shared ReadOnly Property DateDif() As String
        Get
            Return ResourceManager.GetString("DateDif", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to DateValue.
    '''</summary>
    Public Shared ReadOnly Property DateValue() As String
        Get
            Return ResourceManager.GetString("DateValue", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to DAverage.
    '''</summary>
    Public Shared ReadOnly Property DAverage() As String
        Get
            Return ResourceManager.GetString("DAverage", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Day.
    '''</summary>
    Public Shared ReadOnly Property Day() As String
        Get
            Return ResourceManager.GetString("Day", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Days.
    '''</summary>
    Public Shared ReadOnly Property Days() As String
        Get
            Return ResourceManager.GetString("Days", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Days360.
    '''</summary>
    Public Shared ReadOnly Property Days360() As String
        Get
            Return ResourceManager.GetString("Days360", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Db.
    '''</summary>
    Public Shared ReadOnly Property Db() As String
        Get
            Return ResourceManager.GetString("Db", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to DCount.
    '''</summary>
    Public Shared ReadOnly Property DCount() As String
        Get
            Return ResourceManager.GetString("DCount", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to DCountA.
    '''</summary>
    Public Shared ReadOnly Property DCountA() As String
        Get
            Return ResourceManager.GetString("DCountA", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Ddb.
    '''</summary>
    Public Shared ReadOnly Property Ddb() As String
        Get
            Return ResourceManager.GetString("Ddb", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Dec2Bin.
    '''</summary>
    Public Shared ReadOnly Property Dec2Bin() As String
        Get
            Return ResourceManager.GetString("Dec2Bin", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Dec2Hex.
    '''</summary>
    Public Shared ReadOnly Property Dec2Hex() As String
        Get
            Return ResourceManager.GetString("Dec2Hex", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Dec2Oct.
    '''</summary>
    Public Shared ReadOnly Property Dec2Oct() As String
        Get
            Return ResourceManager.GetString("Dec2Oct", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Degrees.
    '''</summary>
    Public Shared ReadOnly Property Degrees() As String
        Get
            Return ResourceManager.GetString("Degrees", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Delta.
    '''</summary>
    Public Shared ReadOnly Property Delta() As String
        Get
            Return ResourceManager.GetString("Delta", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to DevSq.
    '''</summary>
    Public Shared ReadOnly Property DevSq() As String
        Get
            Return ResourceManager.GetString("DevSq", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to DGet.
    '''</summary>
    Public Shared ReadOnly Property DGet() As String
        Get
            Return ResourceManager.GetString("DGet", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Directory.
    '''</summary>
    Public Shared ReadOnly Property DirectoryInfo() As String
        Get
            Return ResourceManager.GetString("DirectoryInfo", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Disc.
    '''</summary>
    Public Shared ReadOnly Property Disc() As String
        Get
            Return ResourceManager.GetString("Disc", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to DMax.
    '''</summary>
    Public Shared ReadOnly Property DMax() As String
        Get
            Return ResourceManager.GetString("DMax", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to DMin.
    '''</summary>
    Public Shared ReadOnly Property DMin() As String
        Get
            Return ResourceManager.GetString("DMin", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Dollar.
    '''</summary>
    Public Shared ReadOnly Property Dollar() As String
        Get
            Return ResourceManager.GetString("Dollar", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to DollarDe.
    '''</summary>
    Public Shared ReadOnly Property DollarDe() As String
        Get
            Return ResourceManager.GetString("DollarDe", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to DollarFr.
    '''</summary>
    Public Shared ReadOnly Property DollarFr() As String
        Get
            Return ResourceManager.GetString("DollarFr", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to DProduct.
    '''</summary>
    Public Shared ReadOnly Property DProduct() As String
        Get
            Return ResourceManager.GetString("DProduct", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to DStDev.
    '''</summary>
    Public Shared ReadOnly Property DStDev() As String
        Get
            Return ResourceManager.GetString("DStDev", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to DStDevP.
    '''</summary>
    Public Shared ReadOnly Property DStDevP() As String
        Get
            Return ResourceManager.GetString("DStDevP", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to DSum.
    '''</summary>
    Public Shared ReadOnly Property DSum() As String
        Get
            Return ResourceManager.GetString("DSum", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Duration.
    '''</summary>
    Public Shared ReadOnly Property Duration() As String
        Get
            Return ResourceManager.GetString("Duration", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to DVar.
    '''</summary>
    Public Shared ReadOnly Property DVar() As String
        Get
            Return ResourceManager.GetString("DVar", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to DVarP.
    '''</summary>
    Public Shared ReadOnly Property DVarP() As String
        Get
            Return ResourceManager.GetString("DVarP", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to EDate.
    '''</summary>
    Public Shared ReadOnly Property EDate() As String
        Get
            Return ResourceManager.GetString("EDate", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Effect.
    '''</summary>
    Public Shared ReadOnly Property Effect() As String
        Get
            Return ResourceManager.GetString("Effect", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to EncodeURL.
    '''</summary>
    Public Shared ReadOnly Property EncodeURL() As String
        Get
            Return ResourceManager.GetString("EncodeURL", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to EoMonth.
    '''</summary>
    Public Shared ReadOnly Property EOMonth() As String
        Get
            Return ResourceManager.GetString("EOMonth", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Erf.
    '''</summary>
    Public Shared ReadOnly Property Erf() As String
        Get
            Return ResourceManager.GetString("Erf", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Erfc.
    '''</summary>
    Public Shared ReadOnly Property Erfc() As String
        Get
            Return ResourceManager.GetString("Erfc", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ErfcPrecise.
    '''</summary>
    Public Shared ReadOnly Property ErfcPrecise() As String
        Get
            Return ResourceManager.GetString("ErfcPrecise", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ErfPrecise.
    '''</summary>
    Public Shared ReadOnly Property ErfPrecise() As String
        Get
            Return ResourceManager.GetString("ErfPrecise", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ErrorType.
    '''</summary>
    Public Shared ReadOnly Property ErrorType() As String
        Get
            Return ResourceManager.GetString("ErrorType", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Even.
    '''</summary>
    Public Shared ReadOnly Property Even() As String
        Get
            Return ResourceManager.GetString("Even", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Exact.
    '''</summary>
    Public Shared ReadOnly Property Exact() As String
        Get
            Return ResourceManager.GetString("Exact", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Exp.
    '''</summary>
    Public Shared ReadOnly Property Exp() As String
        Get
            Return ResourceManager.GetString("Exp", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ExpondDist.
    '''</summary>
    Public Shared ReadOnly Property ExponDist() As String
        Get
            Return ResourceManager.GetString("ExponDist", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ExponDist.
    '''</summary>
    Public Shared ReadOnly Property ExponDotDist() As String
        Get
            Return ResourceManager.GetString("ExponDotDist", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Fact.
    '''</summary>
    Public Shared ReadOnly Property Fact() As String
        Get
            Return ResourceManager.GetString("Fact", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Factdouble.
    '''</summary>
    Public Shared ReadOnly Property FactDouble() As String
        Get
            Return ResourceManager.GetString("FactDouble", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Fdist.
    '''</summary>
    Public Shared ReadOnly Property FDist() As String
        Get
            Return ResourceManager.GetString("FDist", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Fdist.
    '''</summary>
    Public Shared ReadOnly Property FDotDist() As String
        Get
            Return ResourceManager.GetString("FDotDist", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to FdistRT.
    '''</summary>
    Public Shared ReadOnly Property FDotDistDotRt() As String
        Get
            Return ResourceManager.GetString("FDotDistDotRt", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Finv.
    '''</summary>
    Public Shared ReadOnly Property FDotInv() As String
        Get
            Return ResourceManager.GetString("FDotInv", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to FinvRT.
    '''</summary>
    Public Shared ReadOnly Property FDotinvDotRt() As String
        Get
            Return ResourceManager.GetString("FDotinvDotRt", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Ftest.
    '''</summary>
    Public Shared ReadOnly Property FDotTest() As String
        Get
            Return ResourceManager.GetString("FDotTest", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Field.
    '''</summary>
    Public Shared ReadOnly Property Field() As String
        Get
            Return ResourceManager.GetString("Field", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Picture.
    '''</summary>
    Public Shared ReadOnly Property FieldPicture() As String
        Get
            Return ResourceManager.GetString("FieldPicture", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Filename.
    '''</summary>
    Public Shared ReadOnly Property FilenameInfo() As String
        Get
            Return ResourceManager.GetString("FilenameInfo", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Find.
    '''</summary>
    Public Shared ReadOnly Property Find() As String
        Get
            Return ResourceManager.GetString("Find", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to FindB.
    '''</summary>
    Public Shared ReadOnly Property FindB() As String
        Get
            Return ResourceManager.GetString("FindB", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to FInv.
    '''</summary>
    Public Shared ReadOnly Property FInv() As String
        Get
            Return ResourceManager.GetString("FInv", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Fisher.
    '''</summary>
    Public Shared ReadOnly Property Fisher() As String
        Get
            Return ResourceManager.GetString("Fisher", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to FisherInv.
    '''</summary>
    Public Shared ReadOnly Property FisherInv() As String
        Get
            Return ResourceManager.GetString("FisherInv", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Fixed.
    '''</summary>
    Public Shared ReadOnly Property Fixed() As String
        Get
            Return ResourceManager.GetString("Fixed", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Floor.
    '''</summary>
    Public Shared ReadOnly Property Floor() As String
        Get
            Return ResourceManager.GetString("Floor", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Floor.Precise.
    '''</summary>
    Public Shared ReadOnly Property FloorDotPrecise() As String
        Get
            Return ResourceManager.GetString("FloorDotPrecise", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to FloorMath.
    '''</summary>
    Public Shared ReadOnly Property FloorMath() As String
        Get
            Return ResourceManager.GetString("FloorMath", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Forecast.
    '''</summary>
    Public Shared ReadOnly Property Forecast() As String
        Get
            Return ResourceManager.GetString("Forecast", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to FormatInfo.
    '''</summary>
    Public Shared ReadOnly Property FormatInfo() As String
        Get
            Return ResourceManager.GetString("FormatInfo", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to FormulaText.
    '''</summary>
    Public Shared ReadOnly Property FormulaText() As String
        Get
            Return ResourceManager.GetString("FormulaText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Frequency.
    '''</summary>
    Public Shared ReadOnly Property Frequency() As String
        Get
            Return ResourceManager.GetString("Frequency", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to FTest.
    '''</summary>
    Public Shared ReadOnly Property FTest() As String
        Get
            Return ResourceManager.GetString("FTest", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to FilterXML.
    '''</summary>
    Public Shared ReadOnly Property FunctionFilterXML() As String
        Get
            Return ResourceManager.GetString("FunctionFilterXML", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to WebService.
    '''</summary>
    Public Shared ReadOnly Property FunctionWebService() As String
        Get
            Return ResourceManager.GetString("FunctionWebService", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Fv.
    '''</summary>
    Public Shared ReadOnly Property Fv() As String
        Get
            Return ResourceManager.GetString("Fv", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to FvSchedule.
    '''</summary>
    Public Shared ReadOnly Property FvSchedule() As String
        Get
            Return ResourceManager.GetString("FvSchedule", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Gamma.
    '''</summary>
    Public Shared ReadOnly Property Gamma() As String
        Get
            Return ResourceManager.GetString("Gamma", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to GammaDist.
    '''</summary>
    Public Shared ReadOnly Property GammaDist() As String
        Get
            Return ResourceManager.GetString("GammaDist", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to GammaDist.
    '''</summary>
    Public Shared ReadOnly Property GammaDotDist() As String
        Get
            Return ResourceManager.GetString("GammaDotDist", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to GammaInv.
    '''</summary>
    Public Shared ReadOnly Property GammaDotInv() As String
        Get
            Return ResourceManager.GetString("GammaDotInv", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to GammaInv.
    '''</summary>
    Public Shared ReadOnly Property GammaInv() As String
        Get
            Return ResourceManager.GetString("GammaInv", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to GammaLn.
    '''</summary>
    Public Shared ReadOnly Property GammaLn() As String
        Get
            Return ResourceManager.GetString("GammaLn", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to GammaLn.Precise.
    '''</summary>
    Public Shared ReadOnly Property GammaLnPrecise() As String
        Get
            Return ResourceManager.GetString("GammaLnPrecise", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Gauss.
    '''</summary>
    Public Shared ReadOnly Property Gauss() As String
        Get
            Return ResourceManager.GetString("Gauss", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Gcd.
    '''</summary>
    Public Shared ReadOnly Property Gcd() As String
        Get
            Return ResourceManager.GetString("Gcd", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Geomean.
    '''</summary>
    Public Shared ReadOnly Property Geomean() As String
        Get
            Return ResourceManager.GetString("Geomean", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Gestep.
    '''</summary>
    Public Shared ReadOnly Property Gestep() As String
        Get
            Return ResourceManager.GetString("Gestep", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to GetPivotData.
    '''</summary>
    Public Shared ReadOnly Property GetPivotData() As String
        Get
            Return ResourceManager.GetString("GetPivotData", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Growth.
    '''</summary>
    Public Shared ReadOnly Property Growth() As String
        Get
            Return ResourceManager.GetString("Growth", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Harmean.
    '''</summary>
    Public Shared ReadOnly Property HarMean() As String
        Get
            Return ResourceManager.GetString("HarMean", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Hex2Bin.
    '''</summary>
    Public Shared ReadOnly Property Hex2Bin() As String
        Get
            Return ResourceManager.GetString("Hex2Bin", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Hex2Dec.
    '''</summary>
    Public Shared ReadOnly Property Hex2Dec() As String
        Get
            Return ResourceManager.GetString("Hex2Dec", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Hex2Oct.
    '''</summary>
    Public Shared ReadOnly Property Hex2Oct() As String
        Get
            Return ResourceManager.GetString("Hex2Oct", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Hlookup.
    '''</summary>
    Public Shared ReadOnly Property HLookup() As String
        Get
            Return ResourceManager.GetString("HLookup", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Hour.
    '''</summary>
    Public Shared ReadOnly Property Hour() As String
        Get
            Return ResourceManager.GetString("Hour", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Hyperlink.
    '''</summary>
    Public Shared ReadOnly Property Hyperlink() As String
        Get
            Return ResourceManager.GetString("Hyperlink", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to HypGeomDist.
    '''</summary>
    Public Shared ReadOnly Property HypGeomDist() As String
        Get
            Return ResourceManager.GetString("HypGeomDist", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to HypgeomDist.
    '''</summary>
    Public Shared ReadOnly Property HypgeomDotDist() As String
        Get
            Return ResourceManager.GetString("HypgeomDotDist", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to IfError.
    '''</summary>
    Public Shared ReadOnly Property IfError() As String
        Get
            Return ResourceManager.GetString("IfError", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to IfNa.
    '''</summary>
    Public Shared ReadOnly Property IfNA() As String
        Get
            Return ResourceManager.GetString("IfNA", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Ifs.
    '''</summary>
    Public Shared ReadOnly Property Ifs() As String
        Get
            Return ResourceManager.GetString("Ifs", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ImAbs.
    '''</summary>
    Public Shared ReadOnly Property ImAbs() As String
        Get
            Return ResourceManager.GetString("ImAbs", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Imaginary.
    '''</summary>
    Public Shared ReadOnly Property Imaginary() As String
        Get
            Return ResourceManager.GetString("Imaginary", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ImArgument.
    '''</summary>
    Public Shared ReadOnly Property ImArgument() As String
        Get
            Return ResourceManager.GetString("ImArgument", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ImConjugate.
    '''</summary>
    Public Shared ReadOnly Property ImConjugate() As String
        Get
            Return ResourceManager.GetString("ImConjugate", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ImCos.
    '''</summary>
    Public Shared ReadOnly Property ImCos() As String
        Get
            Return ResourceManager.GetString("ImCos", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ImCosH.
    '''</summary>
    Public Shared ReadOnly Property ImCosH() As String
        Get
            Return ResourceManager.GetString("ImCosH", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ImCot.
    '''</summary>
    Public Shared ReadOnly Property ImCot() As String
        Get
            Return ResourceManager.GetString("ImCot", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ImCsc.
    '''</summary>
    Public Shared ReadOnly Property ImCsc() As String
        Get
            Return ResourceManager.GetString("ImCsc", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ImCscH.
    '''</summary>
    Public Shared ReadOnly Property ImCscH() As String
        Get
            Return ResourceManager.GetString("ImCscH", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ImDiv.
    '''</summary>
    Public Shared ReadOnly Property ImDiv() As String
        Get
            Return ResourceManager.GetString("ImDiv", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ImExp.
    '''</summary>
    Public Shared ReadOnly Property ImExp() As String
        Get
            Return ResourceManager.GetString("ImExp", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ImLn.
    '''</summary>
    Public Shared ReadOnly Property ImLn() As String
        Get
            Return ResourceManager.GetString("ImLn", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ImLog10.
    '''</summary>
    Public Shared ReadOnly Property ImLog10() As String
        Get
            Return ResourceManager.GetString("ImLog10", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ImLog2.
    '''</summary>
    Public Shared ReadOnly Property ImLog2() As String
        Get
            Return ResourceManager.GetString("ImLog2", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ImPower.
    '''</summary>
    Public Shared ReadOnly Property ImPower() As String
        Get
            Return ResourceManager.GetString("ImPower", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ImProduct.
    '''</summary>
    Public Shared ReadOnly Property ImProduct() As String
        Get
            Return ResourceManager.GetString("ImProduct", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ImReal.
    '''</summary>
    Public Shared ReadOnly Property ImReal() As String
        Get
            Return ResourceManager.GetString("ImReal", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ImSec.
    '''</summary>
    Public Shared ReadOnly Property ImSec() As String
        Get
            Return ResourceManager.GetString("ImSec", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ImSecH.
    '''</summary>
    Public Shared ReadOnly Property ImSecH() As String
        Get
            Return ResourceManager.GetString("ImSecH", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ImSin.
    '''</summary>
    Public Shared ReadOnly Property ImSin() As String
        Get
            Return ResourceManager.GetString("ImSin", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ImSinH.
    '''</summary>
    Public Shared ReadOnly Property ImSinH() As String
        Get
            Return ResourceManager.GetString("ImSinH", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ImSqrt.
    '''</summary>
    Public Shared ReadOnly Property ImSqrt() As String
        Get
            Return ResourceManager.GetString("ImSqrt", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ImSub.
    '''</summary>
    Public Shared ReadOnly Property ImSub() As String
        Get
            Return ResourceManager.GetString("ImSub", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ImSum.
    '''</summary>
    Public Shared ReadOnly Property ImSum() As String
        Get
            Return ResourceManager.GetString("ImSum", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ImTan.
    '''</summary>
    Public Shared ReadOnly Property ImTan() As String
        Get
            Return ResourceManager.GetString("ImTan", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Index.
    '''</summary>
    Public Shared ReadOnly Property Index() As String
        Get
            Return ResourceManager.GetString("Index", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Indirect.
    '''</summary>
    Public Shared ReadOnly Property Indirect() As String
        Get
            Return ResourceManager.GetString("Indirect", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Info.
    '''</summary>
    Public Shared ReadOnly Property Info() As String
        Get
            Return ResourceManager.GetString("Info", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Int.
    '''</summary>
    Public Shared ReadOnly Property Int() As String
        Get
            Return ResourceManager.GetString("Int", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Intercept.
    '''</summary>
    Public Shared ReadOnly Property Intercept() As String
        Get
            Return ResourceManager.GetString("Intercept", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Intrate.
    '''</summary>
    Public Shared ReadOnly Property Intrate() As String
        Get
            Return ResourceManager.GetString("Intrate", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Ipmt.
    '''</summary>
    Public Shared ReadOnly Property Ipmt() As String
        Get
            Return ResourceManager.GetString("Ipmt", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Irr.
    '''</summary>
    Public Shared ReadOnly Property Irr() As String
        Get
            Return ResourceManager.GetString("Irr", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to IsBlank.
    '''</summary>
    Public Shared ReadOnly Property IsBlank() As String
        Get
            Return ResourceManager.GetString("IsBlank", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to IsErr.
    '''</summary>
    Public Shared ReadOnly Property IsErr() As String
        Get
            Return ResourceManager.GetString("IsErr", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to IsError.
    '''</summary>
    Public Shared ReadOnly Property IsError() As String
        Get
            Return ResourceManager.GetString("IsError", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to IsEven.
    '''</summary>
    Public Shared ReadOnly Property IsEven() As String
        Get
            Return ResourceManager.GetString("IsEven", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to IsFormula.
    '''</summary>
    Public Shared ReadOnly Property IsFormula() As String
        Get
            Return ResourceManager.GetString("IsFormula", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to IsLogical.
    '''</summary>
    Public Shared ReadOnly Property IsLogical() As String
        Get
            Return ResourceManager.GetString("IsLogical", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to IfNa.
    '''</summary>
    Public Shared ReadOnly Property IsNA() As String
        Get
            Return ResourceManager.GetString("IsNA", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to IsNonText.
    '''</summary>
    Public Shared ReadOnly Property IsNonText() As String
        Get
            Return ResourceManager.GetString("IsNonText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to IsNumber.
    '''</summary>
    Public Shared ReadOnly Property IsNumber() As String
        Get
            Return ResourceManager.GetString("IsNumber", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to IsoCeiling.
    '''</summary>
    Public Shared ReadOnly Property IsoCeiling() As String
        Get
            Return ResourceManager.GetString("IsoCeiling", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to IsOdd.
    '''</summary>
    Public Shared ReadOnly Property IsOdd() As String
        Get
            Return ResourceManager.GetString("IsOdd", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to IsoWeekNum.
    '''</summary>
    Public Shared ReadOnly Property ISOWeekNum() As String
        Get
            Return ResourceManager.GetString("ISOWeekNum", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to IsPmt.
    '''</summary>
    Public Shared ReadOnly Property IsPmt() As String
        Get
            Return ResourceManager.GetString("IsPmt", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to IsRef.
    '''</summary>
    Public Shared ReadOnly Property IsRef() As String
        Get
            Return ResourceManager.GetString("IsRef", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to IsText.
    '''</summary>
    Public Shared ReadOnly Property IsText() As String
        Get
            Return ResourceManager.GetString("IsText", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Kurt.
    '''</summary>
    Public Shared ReadOnly Property Kurt() As String
        Get
            Return ResourceManager.GetString("Kurt", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Large.
    '''</summary>
    Public Shared ReadOnly Property Large() As String
        Get
            Return ResourceManager.GetString("Large", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Lcm.
    '''</summary>
    Public Shared ReadOnly Property Lcm() As String
        Get
            Return ResourceManager.GetString("Lcm", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Left.
    '''</summary>
    Public Shared ReadOnly Property Left() As String
        Get
            Return ResourceManager.GetString("Left", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to LeftB.
    '''</summary>
    Public Shared ReadOnly Property LeftB() As String
        Get
            Return ResourceManager.GetString("LeftB", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Len.
    '''</summary>
    Public Shared ReadOnly Property Len() As String
        Get
            Return ResourceManager.GetString("Len", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to LenB.
    '''</summary>
    Public Shared ReadOnly Property LenB() As String
        Get
            Return ResourceManager.GetString("LenB", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Linest.
    '''</summary>
    Public Shared ReadOnly Property Linest() As String
        Get
            Return ResourceManager.GetString("Linest", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Ln.
    '''</summary>
    Public Shared ReadOnly Property Ln() As String
        Get
            Return ResourceManager.GetString("Ln", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Log.
    '''</summary>
    Public Shared ReadOnly Property Log() As String
        Get
            Return ResourceManager.GetString("Log", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Log10.
    '''</summary>
    Public Shared ReadOnly Property Log10() As String
        Get
            Return ResourceManager.GetString("Log10", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Logest.
    '''</summary>
    Public Shared ReadOnly Property Logest() As String
        Get
            Return ResourceManager.GetString("Logest", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to LogInv.
    '''</summary>
    Public Shared ReadOnly Property LogInvCompatibility() As String
        Get
            Return ResourceManager.GetString("LogInvCompatibility", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to LogNormDist.
    '''</summary>
    Public Shared ReadOnly Property LogNormDist() As String
        Get
            Return ResourceManager.GetString("LogNormDist", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to LogNormDist.
    '''</summary>
    Public Shared ReadOnly Property LogNormDistCompatibility() As String
        Get
            Return ResourceManager.GetString("LogNormDistCompatibility", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to LogNormInv.
    '''</summary>
    Public Shared ReadOnly Property LogNormInv() As String
        Get
            Return ResourceManager.GetString("LogNormInv", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Lookup.
    '''</summary>
    Public Shared ReadOnly Property Lookup() As String
        Get
            Return ResourceManager.GetString("Lookup", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Lower.
    '''</summary>
    Public Shared ReadOnly Property Lower() As String
        Get
            Return ResourceManager.GetString("Lower", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ManualCalcMode.
    '''</summary>
    Public Shared ReadOnly Property ManualCalcMode() As String
        Get
            Return ResourceManager.GetString("ManualCalcMode", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Match.
    '''</summary>
    Public Shared ReadOnly Property Match() As String
        Get
            Return ResourceManager.GetString("Match", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Max.
    '''</summary>
    Public Shared ReadOnly Property Max() As String
        Get
            Return ResourceManager.GetString("Max", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to MaxA.
    '''</summary>
    Public Shared ReadOnly Property MaxA() As String
        Get
            Return ResourceManager.GetString("MaxA", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to MaxIfs.
    '''</summary>
    Public Shared ReadOnly Property MaxIfs() As String
        Get
            Return ResourceManager.GetString("MaxIfs", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Mdeterm.
    '''</summary>
    Public Shared ReadOnly Property MDeterm() As String
        Get
            Return ResourceManager.GetString("MDeterm", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Mduration.
    '''</summary>
    Public Shared ReadOnly Property MDuration() As String
        Get
            Return ResourceManager.GetString("MDuration", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Median.
    '''</summary>
    Public Shared ReadOnly Property Median() As String
        Get
            Return ResourceManager.GetString("Median", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to MemAvail.
    '''</summary>
    Public Shared ReadOnly Property MemAvailInfo() As String
        Get
            Return ResourceManager.GetString("MemAvailInfo", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to MemUsed.
    '''</summary>
    Public Shared ReadOnly Property MemUsedInfo() As String
        Get
            Return ResourceManager.GetString("MemUsedInfo", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Mid.
    '''</summary>
    Public Shared ReadOnly Property Mid() As String
        Get
            Return ResourceManager.GetString("Mid", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to MidB.
    '''</summary>
    Public Shared ReadOnly Property MidB() As String
        Get
            Return ResourceManager.GetString("MidB", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Min.
    '''</summary>
    Public Shared ReadOnly Property Min() As String
        Get
            Return ResourceManager.GetString("Min", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to MinA.
    '''</summary>
    Public Shared ReadOnly Property MinA() As String
        Get
            Return ResourceManager.GetString("MinA", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to MinIfs.
    '''</summary>
    Public Shared ReadOnly Property MinIfs() As String
        Get
            Return ResourceManager.GetString("MinIfs", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Minute.
    '''</summary>
    Public Shared ReadOnly Property Minute() As String
        Get
            Return ResourceManager.GetString("Minute", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Minverse.
    '''</summary>
    Public Shared ReadOnly Property MInverse() As String
        Get
            Return ResourceManager.GetString("MInverse", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Mirr.
    '''</summary>
    Public Shared ReadOnly Property Mirr() As String
        Get
            Return ResourceManager.GetString("Mirr", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Mmult.
    '''</summary>
    Public Shared ReadOnly Property MMult() As String
        Get
            Return ResourceManager.GetString("MMult", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Mode.
    '''</summary>
    Public Shared ReadOnly Property Mode() As String
        Get
            Return ResourceManager.GetString("Mode", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Mode.Mult.
    '''</summary>
    Public Shared ReadOnly Property ModeMult() As String
        Get
            Return ResourceManager.GetString("ModeMult", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Mode.Sngl.
    '''</summary>
    Public Shared ReadOnly Property ModeSngl() As String
        Get
            Return ResourceManager.GetString("ModeSngl", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Month.
    '''</summary>
    Public Shared ReadOnly Property Month() As String
        Get
            Return ResourceManager.GetString("Month", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Mround.
    '''</summary>
    Public Shared ReadOnly Property MRound() As String
        Get
            Return ResourceManager.GetString("MRound", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Multinomial.
    '''</summary>
    Public Shared ReadOnly Property Multinomial() As String
        Get
            Return ResourceManager.GetString("Multinomial", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Munit.
    '''</summary>
    Public Shared ReadOnly Property MUnit() As String
        Get
            Return ResourceManager.GetString("MUnit", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to N.
    '''</summary>
    Public Shared ReadOnly Property N() As String
        Get
            Return ResourceManager.GetString("N", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to NA.
    '''</summary>
    Public Shared ReadOnly Property NA() As String
        Get
            Return ResourceManager.GetString("NA", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to NegBinomDist.
    '''</summary>
    Public Shared ReadOnly Property NegBinomDist() As String
        Get
            Return ResourceManager.GetString("NegBinomDist", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to NegBinomDist.
    '''</summary>
    Public Shared ReadOnly Property NegbinomDotDist() As String
        Get
            Return ResourceManager.GetString("NegbinomDotDist", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to NetworkDays.
    '''</summary>
    Public Shared ReadOnly Property NetworkDays() As String
        Get
            Return ResourceManager.GetString("NetworkDays", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to NetworkDays.Intl.
    '''</summary>
    Public Shared ReadOnly Property NetworkDaysIntl() As String
        Get
            Return ResourceManager.GetString("NetworkDaysIntl", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Nominal.
    '''</summary>
    Public Shared ReadOnly Property Nominal() As String
        Get
            Return ResourceManager.GetString("Nominal", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to NormDist.
    '''</summary>
    Public Shared ReadOnly Property NormDist() As String
        Get
            Return ResourceManager.GetString("NormDist", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to NormDist.
    '''</summary>
    Public Shared ReadOnly Property NormDistCompatibility() As String
        Get
            Return ResourceManager.GetString("NormDistCompatibility", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to NormInv.
    '''</summary>
    Public Shared ReadOnly Property NormInv() As String
        Get
            Return ResourceManager.GetString("NormInv", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to NormInv.
    '''</summary>
    Public Shared ReadOnly Property NormInvCompatibility() As String
        Get
            Return ResourceManager.GetString("NormInvCompatibility", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to NormSDist.
    '''</summary>
    Public Shared ReadOnly Property NormSDist() As String
        Get
            Return ResourceManager.GetString("NormSDist", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to NormSDist.
    '''</summary>
    Public Shared ReadOnly Property NormSDistCompatibility() As String
        Get
            Return ResourceManager.GetString("NormSDistCompatibility", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to normsinv.
    '''</summary>
    Public Shared ReadOnly Property NormSInv() As String
        Get
            Return ResourceManager.GetString("NormSInv", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to normsinv.
    '''</summary>
    Public Shared ReadOnly Property NormSInvCompatibility() As String
        Get
            Return ResourceManager.GetString("NormSInvCompatibility", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Now.
    '''</summary>
    Public Shared ReadOnly Property Now() As String
        Get
            Return ResourceManager.GetString("Now", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to NPer.
    '''</summary>
    Public Shared ReadOnly Property NPer() As String
        Get
            Return ResourceManager.GetString("NPer", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Npv.
    '''</summary>
    Public Shared ReadOnly Property Npv() As String
        Get
            Return ResourceManager.GetString("Npv", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to NumberValue.
    '''</summary>
    Public Shared ReadOnly Property NumberValue() As String
        Get
            Return ResourceManager.GetString("NumberValue", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Numbers.
    '''</summary>
    Public Shared ReadOnly Property NumFileInfo() As String
        Get
            Return ResourceManager.GetString("NumFileInfo", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Oct2Bin.
    '''</summary>
    Public Shared ReadOnly Property Oct2Bin() As String
        Get
            Return ResourceManager.GetString("Oct2Bin", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Oct2Dec.
    '''</summary>
    Public Shared ReadOnly Property Oct2Dec() As String
        Get
            Return ResourceManager.GetString("Oct2Dec", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Oct2Hex.
    '''</summary>
    Public Shared ReadOnly Property Oct2Hex() As String
        Get
            Return ResourceManager.GetString("Oct2Hex", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Odd.
    '''</summary>
    Public Shared ReadOnly Property Odd() As String
        Get
            Return ResourceManager.GetString("Odd", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to OddFPrice.
    '''</summary>
    Public Shared ReadOnly Property OddFPrice() As String
        Get
            Return ResourceManager.GetString("OddFPrice", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to OddFYield.
    '''</summary>
    Public Shared ReadOnly Property OddFYield() As String
        Get
            Return ResourceManager.GetString("OddFYield", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to OddLPrice.
    '''</summary>
    Public Shared ReadOnly Property OddLPrice() As String
        Get
            Return ResourceManager.GetString("OddLPrice", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to OddLYield.
    '''</summary>
    Public Shared ReadOnly Property OddLYield() As String
        Get
            Return ResourceManager.GetString("OddLYield", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Offset.
    '''</summary>
    Public Shared ReadOnly Property Offset() As String
        Get
            Return ResourceManager.GetString("Offset", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Origin.
    '''</summary>
    Public Shared ReadOnly Property OriginInfo() As String
        Get
            Return ResourceManager.GetString("OriginInfo", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Osversion.
    '''</summary>
    Public Shared ReadOnly Property OsVersionInfo() As String
        Get
            Return ResourceManager.GetString("OsVersionInfo", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Parameter.
    '''</summary>
    Public Shared ReadOnly Property Parameter() As String
        Get
            Return ResourceManager.GetString("Parameter", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Parentheses.
    '''</summary>
    Public Shared ReadOnly Property ParenthesesInfo() As String
        Get
            Return ResourceManager.GetString("ParenthesesInfo", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Pduration.
    '''</summary>
    Public Shared ReadOnly Property PDuration() As String
        Get
            Return ResourceManager.GetString("PDuration", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Pearson.
    '''</summary>
    Public Shared ReadOnly Property Pearson() As String
        Get
            Return ResourceManager.GetString("Pearson", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Percentile.
    '''</summary>
    Public Shared ReadOnly Property Percentile() As String
        Get
            Return ResourceManager.GetString("Percentile", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Percentile.Exc.
    '''</summary>
    Public Shared ReadOnly Property PercentileExc() As String
        Get
            Return ResourceManager.GetString("PercentileExc", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Percentile.Inc.
    '''</summary>
    Public Shared ReadOnly Property PercentileInc() As String
        Get
            Return ResourceManager.GetString("PercentileInc", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to PercentRank.
    '''</summary>
    Public Shared ReadOnly Property PercentRank() As String
        Get
            Return ResourceManager.GetString("PercentRank", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to PercentRank.Exc.
    '''</summary>
    Public Shared ReadOnly Property PercentRankExc() As String
        Get
            Return ResourceManager.GetString("PercentRankExc", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to PercentRank.Inc.
    '''</summary>
    Public Shared ReadOnly Property PercentRankInc() As String
        Get
            Return ResourceManager.GetString("PercentRankInc", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Permut.
    '''</summary>
    Public Shared ReadOnly Property Permut() As String
        Get
            Return ResourceManager.GetString("Permut", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Permutationa.
    '''</summary>
    Public Shared ReadOnly Property Permutationa() As String
        Get
            Return ResourceManager.GetString("Permutationa", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Phi.
    '''</summary>
    Public Shared ReadOnly Property Phi() As String
        Get
            Return ResourceManager.GetString("Phi", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Phonetic.
    '''</summary>
    Public Shared ReadOnly Property Phonetic() As String
        Get
            Return ResourceManager.GetString("Phonetic", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Pi.
    '''</summary>
    Public Shared ReadOnly Property Pi() As String
        Get
            Return ResourceManager.GetString("Pi", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Pmt.
    '''</summary>
    Public Shared ReadOnly Property Pmt() As String
        Get
            Return ResourceManager.GetString("Pmt", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Poisson.
    '''</summary>
    Public Shared ReadOnly Property Poisson() As String
        Get
            Return ResourceManager.GetString("Poisson", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Poisson.
    '''</summary>
    Public Shared ReadOnly Property PoissonDotDist() As String
        Get
            Return ResourceManager.GetString("PoissonDotDist", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Power.
    '''</summary>
    Public Shared ReadOnly Property Power() As String
        Get
            Return ResourceManager.GetString("Power", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Ppmt.
    '''</summary>
    Public Shared ReadOnly Property Ppmt() As String
        Get
            Return ResourceManager.GetString("Ppmt", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Prefix.
    '''</summary>
    Public Shared ReadOnly Property PrefixInfo() As String
        Get
            Return ResourceManager.GetString("PrefixInfo", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Price.
    '''</summary>
    Public Shared ReadOnly Property Price() As String
        Get
            Return ResourceManager.GetString("Price", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to PriceDisc.
    '''</summary>
    Public Shared ReadOnly Property PriceDisc() As String
        Get
            Return ResourceManager.GetString("PriceDisc", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to PriceMat.
    '''</summary>
    Public Shared ReadOnly Property PriceMat() As String
        Get
            Return ResourceManager.GetString("PriceMat", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Prob.
    '''</summary>
    Public Shared ReadOnly Property Prob() As String
        Get
            Return ResourceManager.GetString("Prob", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Product.
    '''</summary>
    Public Shared ReadOnly Property Product() As String
        Get
            Return ResourceManager.GetString("Product", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Proper.
    '''</summary>
    Public Shared ReadOnly Property Proper() As String
        Get
            Return ResourceManager.GetString("Proper", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Protect.
    '''</summary>
    Public Shared ReadOnly Property ProtectInfo() As String
        Get
            Return ResourceManager.GetString("ProtectInfo", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Pv.
    '''</summary>
    Public Shared ReadOnly Property Pv() As String
        Get
            Return ResourceManager.GetString("Pv", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Quartile.
    '''</summary>
    Public Shared ReadOnly Property Quartile() As String
        Get
            Return ResourceManager.GetString("Quartile", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Quartile.
    '''</summary>
    Public Shared ReadOnly Property QuartileExc() As String
        Get
            Return ResourceManager.GetString("QuartileExc", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Quartile.
    '''</summary>
    Public Shared ReadOnly Property QuartileInc() As String
        Get
            Return ResourceManager.GetString("QuartileInc", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Quotient.
    '''</summary>
    Public Shared ReadOnly Property Quotient() As String
        Get
            Return ResourceManager.GetString("Quotient", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Radians.
    '''</summary>
    Public Shared ReadOnly Property Radians() As String
        Get
            Return ResourceManager.GetString("Radians", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Rand.
    '''</summary>
    Public Shared ReadOnly Property Rand() As String
        Get
            Return ResourceManager.GetString("Rand", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to RandBetween.
    '''</summary>
    Public Shared ReadOnly Property RandBetween() As String
        Get
            Return ResourceManager.GetString("RandBetween", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Range.
    '''</summary>
    Public Shared ReadOnly Property Range() As String
        Get
            Return ResourceManager.GetString("Range", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Rank.
    '''</summary>
    Public Shared ReadOnly Property Rank() As String
        Get
            Return ResourceManager.GetString("Rank", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Rank.
    '''</summary>
    Public Shared ReadOnly Property RankDotAvg() As String
        Get
            Return ResourceManager.GetString("RankDotAvg", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Rank.
    '''</summary>
    Public Shared ReadOnly Property RankDotEq() As String
        Get
            Return ResourceManager.GetString("RankDotEq", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Rate.
    '''</summary>
    Public Shared ReadOnly Property Rate() As String
        Get
            Return ResourceManager.GetString("Rate", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Recalc.
    '''</summary>
    Public Shared ReadOnly Property RecalcInfo() As String
        Get
            Return ResourceManager.GetString("RecalcInfo", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Received.
    '''</summary>
    Public Shared ReadOnly Property Received() As String
        Get
            Return ResourceManager.GetString("Received", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to RegisterId.
    '''</summary>
    Public Shared ReadOnly Property RegisterId() As String
        Get
            Return ResourceManager.GetString("RegisterId", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Release.
    '''</summary>
    Public Shared ReadOnly Property ReleaseInfo() As String
        Get
            Return ResourceManager.GetString("ReleaseInfo", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Replace.
    '''</summary>
    Public Shared ReadOnly Property Replace() As String
        Get
            Return ResourceManager.GetString("Replace", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to ReplaceB.
    '''</summary>
    Public Shared ReadOnly Property ReplaceB() As String
        Get
            Return ResourceManager.GetString("ReplaceB", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Rept.
    '''</summary>
    Public Shared ReadOnly Property Rept() As String
        Get
            Return ResourceManager.GetString("Rept", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Right.
    '''</summary>
    Public Shared ReadOnly Property Right() As String
        Get
            Return ResourceManager.GetString("Right", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to RightB.
    '''</summary>
    Public Shared ReadOnly Property RightB() As String
        Get
            Return ResourceManager.GetString("RightB", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Roman.
    '''</summary>
    Public Shared ReadOnly Property Roman() As String
        Get
            Return ResourceManager.GetString("Roman", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Round.
    '''</summary>
    Public Shared ReadOnly Property Round() As String
        Get
            Return ResourceManager.GetString("Round", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to RoundDown.
    '''</summary>
    Public Shared ReadOnly Property RoundDown() As String
        Get
            Return ResourceManager.GetString("RoundDown", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Roundup.
    '''</summary>
    Public Shared ReadOnly Property RoundUp() As String
        Get
            Return ResourceManager.GetString("RoundUp", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Row.
    '''</summary>
    Public Shared ReadOnly Property Row() As String
        Get
            Return ResourceManager.GetString("Row", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Row.
    '''</summary>
    Public Shared ReadOnly Property RowInfo() As String
        Get
            Return ResourceManager.GetString("RowInfo", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Rows.
    '''</summary>
    Public Shared ReadOnly Property Rows() As String
        Get
            Return ResourceManager.GetString("Rows", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to RRI.
    '''</summary>
    Public Shared ReadOnly Property RRI() As String
        Get
            Return ResourceManager.GetString("RRI", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Rsq.
    '''</summary>
    Public Shared ReadOnly Property Rsq() As String
        Get
            Return ResourceManager.GetString("Rsq", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Rtd.
    '''</summary>
    Public Shared ReadOnly Property Rtd() As String
        Get
            Return ResourceManager.GetString("Rtd", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Search.
    '''</summary>
    Public Shared ReadOnly Property Search() As String
        Get
            Return ResourceManager.GetString("Search", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to SearchB.
    '''</summary>
    Public Shared ReadOnly Property SearchB() As String
        Get
            Return ResourceManager.GetString("SearchB", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Sec.
    '''</summary>
    Public Shared ReadOnly Property Sec() As String
        Get
            Return ResourceManager.GetString("Sec", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to SecH.
    '''</summary>
    Public Shared ReadOnly Property SecH() As String
        Get
            Return ResourceManager.GetString("SecH", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Second.
    '''</summary>
    Public Shared ReadOnly Property Second() As String
        Get
            Return ResourceManager.GetString("Second", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Seriessum.
    '''</summary>
    Public Shared ReadOnly Property Seriessum() As String
        Get
            Return ResourceManager.GetString("Seriessum", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Sheet.
    '''</summary>
    Public Shared ReadOnly Property Sheet() As String
        Get
            Return ResourceManager.GetString("Sheet", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Sheets.
    '''</summary>
    Public Shared ReadOnly Property Sheets() As String
        Get
            Return ResourceManager.GetString("Sheets", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Sign.
    '''</summary>
    Public Shared ReadOnly Property Sign() As String
        Get
            Return ResourceManager.GetString("Sign", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Sin.
    '''</summary>
    Public Shared ReadOnly Property Sin() As String
        Get
            Return ResourceManager.GetString("Sin", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to SinH.
    '''</summary>
    Public Shared ReadOnly Property SinH() As String
        Get
            Return ResourceManager.GetString("SinH", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Skew.
    '''</summary>
    Public Shared ReadOnly Property Skew() As String
        Get
            Return ResourceManager.GetString("Skew", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Skew.P.
    '''</summary>
    Public Shared ReadOnly Property SkewP() As String
        Get
            Return ResourceManager.GetString("SkewP", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Sln.
    '''</summary>
    Public Shared ReadOnly Property Sln() As String
        Get
            Return ResourceManager.GetString("Sln", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Slope.
    '''</summary>
    Public Shared ReadOnly Property Slope() As String
        Get
            Return ResourceManager.GetString("Slope", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Small.
    '''</summary>
    Public Shared ReadOnly Property Small() As String
        Get
            Return ResourceManager.GetString("Small", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Sqrt.
    '''</summary>
    Public Shared ReadOnly Property Sqrt() As String
        Get
            Return ResourceManager.GetString("Sqrt", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Sqrtpi.
    '''</summary>
    Public Shared ReadOnly Property SqrtPi() As String
        Get
            Return ResourceManager.GetString("SqrtPi", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Standardize.
    '''</summary>
    Public Shared ReadOnly Property Standardize() As String
        Get
            Return ResourceManager.GetString("Standardize", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to StDev.
    '''</summary>
    Public Shared ReadOnly Property StDev() As String
        Get
            Return ResourceManager.GetString("StDev", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to StDevA.
    '''</summary>
    Public Shared ReadOnly Property StDevA() As String
        Get
            Return ResourceManager.GetString("StDevA", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to StDev.P.
    '''</summary>
    Public Shared ReadOnly Property StDevDotP() As String
        Get
            Return ResourceManager.GetString("StDevDotP", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to StDev.S.
    '''</summary>
    Public Shared ReadOnly Property StDevDotS() As String
        Get
            Return ResourceManager.GetString("StDevDotS", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to StDevP.
    '''</summary>
    Public Shared ReadOnly Property StDevP() As String
        Get
            Return ResourceManager.GetString("StDevP", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to StDevPA.
    '''</summary>
    Public Shared ReadOnly Property StDevPA() As String
        Get
            Return ResourceManager.GetString("StDevPA", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to StEyx.
    '''</summary>
    Public Shared ReadOnly Property StEYX() As String
        Get
            Return ResourceManager.GetString("StEYX", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Substitute.
    '''</summary>
    Public Shared ReadOnly Property Substitute() As String
        Get
            Return ResourceManager.GetString("Substitute", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Subtotal.
    '''</summary>
    Public Shared ReadOnly Property Subtotal() As String
        Get
            Return ResourceManager.GetString("Subtotal", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Sum.
    '''</summary>
    Public Shared ReadOnly Property Sum() As String
        Get
            Return ResourceManager.GetString("Sum", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Sumif.
    '''</summary>
    Public Shared ReadOnly Property SumIf() As String
        Get
            Return ResourceManager.GetString("SumIf", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to SumIfs.
    '''</summary>
    Public Shared ReadOnly Property SumIfs() As String
        Get
            Return ResourceManager.GetString("SumIfs", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to SumProduct.
    '''</summary>
    Public Shared ReadOnly Property SumProduct() As String
        Get
            Return ResourceManager.GetString("SumProduct", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to SumSq.
    '''</summary>
    Public Shared ReadOnly Property SumSq() As String
        Get
            Return ResourceManager.GetString("SumSq", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to SumX2My2.
    '''</summary>
    Public Shared ReadOnly Property SumX2MY2() As String
        Get
            Return ResourceManager.GetString("SumX2MY2", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to SumX2PY2.
    '''</summary>
    Public Shared ReadOnly Property SumX2PY2() As String
        Get
            Return ResourceManager.GetString("SumX2PY2", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to SumXMY2.
    '''</summary>
    Public Shared ReadOnly Property SumXMY2() As String
        Get
            Return ResourceManager.GetString("SumXMY2", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Switch.
    '''</summary>
    Public Shared ReadOnly Property Switch() As String
        Get
            Return ResourceManager.GetString("Switch", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Syd.
    '''</summary>
    Public Shared ReadOnly Property Syd() As String
        Get
            Return ResourceManager.GetString("Syd", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to System.
    '''</summary>
    Public Shared ReadOnly Property SystemInfo() As String
        Get
            Return ResourceManager.GetString("SystemInfo", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to T.
    '''</summary>
    Public Shared ReadOnly Property T() As String
        Get
            Return ResourceManager.GetString("T", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Tan.
    '''</summary>
    Public Shared ReadOnly Property Tan() As String
        Get
            Return ResourceManager.GetString("Tan", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to TanH.
    '''</summary>
    Public Shared ReadOnly Property TanH() As String
        Get
            Return ResourceManager.GetString("TanH", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to TbillEq.
    '''</summary>
    Public Shared ReadOnly Property TbillEq() As String
        Get
            Return ResourceManager.GetString("TbillEq", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to TbillPrice.
    '''</summary>
    Public Shared ReadOnly Property TbillPrice() As String
        Get
            Return ResourceManager.GetString("TbillPrice", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to TbillYield.
    '''</summary>
    Public Shared ReadOnly Property TbillYield() As String
        Get
            Return ResourceManager.GetString("TbillYield", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Tdist.
    '''</summary>
    Public Shared ReadOnly Property TDist() As String
        Get
            Return ResourceManager.GetString("TDist", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Tdist.
    '''</summary>
    Public Shared ReadOnly Property TDotDist() As String
        Get
            Return ResourceManager.GetString("TDotDist", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Tdist2t.
    '''</summary>
    Public Shared ReadOnly Property TDotDistDot2t() As String
        Get
            Return ResourceManager.GetString("TDotDistDot2t", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to TdistRT.
    '''</summary>
    Public Shared ReadOnly Property TDotDistDotTt() As String
        Get
            Return ResourceManager.GetString("TDotDistDotTt", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Tinv.
    '''</summary>
    Public Shared ReadOnly Property TDotInv() As String
        Get
            Return ResourceManager.GetString("TDotInv", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Tinv.
    '''</summary>
    Public Shared ReadOnly Property TDotInvDot2t() As String
        Get
            Return ResourceManager.GetString("TDotInvDot2t", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Ttest.
    '''</summary>
    Public Shared ReadOnly Property TDotTest() As String
        Get
            Return ResourceManager.GetString("TDotTest", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Text.
    '''</summary>
    Public Shared ReadOnly Property Text() As String
        Get
            Return ResourceManager.GetString("Text", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to TextJoin.
    '''</summary>
    Public Shared ReadOnly Property TextJoin() As String
        Get
            Return ResourceManager.GetString("TextJoin", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Time.
    '''</summary>
    Public Shared ReadOnly Property Time() As String
        Get
            Return ResourceManager.GetString("Time", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to TimeValue.
    '''</summary>
    Public Shared ReadOnly Property TimeValue() As String
        Get
            Return ResourceManager.GetString("TimeValue", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Tinv.
    '''</summary>
    Public Shared ReadOnly Property Tinv() As String
        Get
            Return ResourceManager.GetString("Tinv", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Today.
    '''</summary>
    Public Shared ReadOnly Property Today() As String
        Get
            Return ResourceManager.GetString("Today", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to TotMem.
    '''</summary>
    Public Shared ReadOnly Property TotMemInfo() As String
        Get
            Return ResourceManager.GetString("TotMemInfo", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Transpose.
    '''</summary>
    Public Shared ReadOnly Property Transpose() As String
        Get
            Return ResourceManager.GetString("Transpose", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Trend.
    '''</summary>
    Public Shared ReadOnly Property Trend() As String
        Get
            Return ResourceManager.GetString("Trend", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Trim.
    '''</summary>
    Public Shared ReadOnly Property Trim() As String
        Get
            Return ResourceManager.GetString("Trim", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Trimmean.
    '''</summary>
    Public Shared ReadOnly Property Trimmean() As String
        Get
            Return ResourceManager.GetString("Trimmean", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Trunc.
    '''</summary>
    Public Shared ReadOnly Property Trunc() As String
        Get
            Return ResourceManager.GetString("Trunc", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Ttest.
    '''</summary>
    Public Shared ReadOnly Property TTest() As String
        Get
            Return ResourceManager.GetString("TTest", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Type.
    '''</summary>
    Public Shared ReadOnly Property Type() As String
        Get
            Return ResourceManager.GetString("Type", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Type.
    '''</summary>
    Public Shared ReadOnly Property TypeInfo() As String
        Get
            Return ResourceManager.GetString("TypeInfo", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Unichar.
    '''</summary>
    Public Shared ReadOnly Property Unichar() As String
        Get
            Return ResourceManager.GetString("Unichar", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Upper.
    '''</summary>
    Public Shared ReadOnly Property Upper() As String
        Get
            Return ResourceManager.GetString("Upper", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Value.
    '''</summary>
    Public Shared ReadOnly Property Value() As String
        Get
            Return ResourceManager.GetString("Value", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Var.
    '''</summary>
    Public Shared ReadOnly Property Var() As String
        Get
            Return ResourceManager.GetString("Var", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to VarA.
    '''</summary>
    Public Shared ReadOnly Property VarA() As String
        Get
            Return ResourceManager.GetString("VarA", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Var.P.
    '''</summary>
    Public Shared ReadOnly Property VarDotP() As String
        Get
            Return ResourceManager.GetString("VarDotP", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Var.S.
    '''</summary>
    Public Shared ReadOnly Property VarDotS() As String
        Get
            Return ResourceManager.GetString("VarDotS", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to VarP.
    '''</summary>
    Public Shared ReadOnly Property VarP() As String
        Get
            Return ResourceManager.GetString("VarP", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to VarPA.
    '''</summary>
    Public Shared ReadOnly Property VarPA() As String
        Get
            Return ResourceManager.GetString("VarPA", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Vdb.
    '''</summary>
    Public Shared ReadOnly Property Vdb() As String
        Get
            Return ResourceManager.GetString("Vdb", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Vlookup.
    '''</summary>
    Public Shared ReadOnly Property VLookup() As String
        Get
            Return ResourceManager.GetString("VLookup", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Weekday.
    '''</summary>
    Public Shared ReadOnly Property WeekDay() As String
        Get
            Return ResourceManager.GetString("WeekDay", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Weeknum.
    '''</summary>
    Public Shared ReadOnly Property WeekNum() As String
        Get
            Return ResourceManager.GetString("WeekNum", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Weibull.
    '''</summary>
    Public Shared ReadOnly Property Weibull() As String
        Get
            Return ResourceManager.GetString("Weibull", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Weibull.
    '''</summary>
    Public Shared ReadOnly Property WeibullDotDist() As String
        Get
            Return ResourceManager.GetString("WeibullDotDist", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Width.
    '''</summary>
    Public Shared ReadOnly Property WidthInfo() As String
        Get
            Return ResourceManager.GetString("WidthInfo", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Workday.
    '''</summary>
    Public Shared ReadOnly Property WorkDay() As String
        Get
            Return ResourceManager.GetString("WorkDay", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Workday.
    '''</summary>
    Public Shared ReadOnly Property WorkDayIntl() As String
        Get
            Return ResourceManager.GetString("WorkDayIntl", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Xirr.
    '''</summary>
    Public Shared ReadOnly Property Xirr() As String
        Get
            Return ResourceManager.GetString("Xirr", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Xnpv.
    '''</summary>
    Public Shared ReadOnly Property Xnpv() As String
        Get
            Return ResourceManager.GetString("Xnpv", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Year.
    '''</summary>
    Public Shared ReadOnly Property Year() As String
        Get
            Return ResourceManager.GetString("Year", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Yearfrac.
    '''</summary>
    Public Shared ReadOnly Property YearFrac() As String
        Get
            Return ResourceManager.GetString("YearFrac", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Yield.
    '''</summary>
    Public Shared ReadOnly Property Yield() As String
        Get
            Return ResourceManager.GetString("Yield", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to YieldDisc.
    '''</summary>
    Public Shared ReadOnly Property YieldDisc() As String
        Get
            Return ResourceManager.GetString("YieldDisc", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to YieldMat.
    '''</summary>
    Public Shared ReadOnly Property YieldMat() As String
        Get
            Return ResourceManager.GetString("YieldMat", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Ztest.
    '''</summary>
    Public Shared ReadOnly Property ZDotTest() As String
        Get
            Return ResourceManager.GetString("ZDotTest", resourceCulture)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized string similar to Ztest.
    '''</summary>
    Public Shared ReadOnly Property ZTest() As String
        Get
            Return ResourceManager.GetString("ZTest", resourceCulture)
        End Get
    End Property
End Class
