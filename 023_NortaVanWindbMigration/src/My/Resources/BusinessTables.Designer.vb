Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Public Class BusinessTables
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("NortaVan.Win.dbMigration.BusinessTables", GetType(BusinessTables).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Public Shared ReadOnly Property ACNT() As String
            Get
                Return ResourceManager.GetString("ACNT", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ACPC() As String
            Get
                Return ResourceManager.GetString("ACPC", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property APPL() As String
            Get
                Return ResourceManager.GetString("APPL", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property APPM() As String
            Get
                Return ResourceManager.GetString("APPM", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AppointmentCategories() As String
            Get
                Return ResourceManager.GetString("AppointmentCategories", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Appointments() As String
            Get
                Return ResourceManager.GetString("Appointments", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AppointmentStatus() As String
            Get
                Return ResourceManager.GetString("AppointmentStatus", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property AppointmentTypes() As String
            Get
                Return ResourceManager.GetString("AppointmentTypes", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property APPP() As String
            Get
                Return ResourceManager.GetString("APPP", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property APPS() As String
            Get
                Return ResourceManager.GetString("APPS", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property APPT() As String
            Get
                Return ResourceManager.GetString("APPT", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CIQC() As String
            Get
                Return ResourceManager.GetString("CIQC", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CIQF() As String
            Get
                Return ResourceManager.GetString("CIQF", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CIQR() As String
            Get
                Return ResourceManager.GetString("CIQR", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CLBR() As String
            Get
                Return ResourceManager.GetString("CLBR", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CLGD() As String
            Get
                Return ResourceManager.GetString("CLGD", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CLGT() As String
            Get
                Return ResourceManager.GetString("CLGT", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CLRG() As String
            Get
                Return ResourceManager.GetString("CLRG", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CLRM() As String
            Get
                Return ResourceManager.GetString("CLRM", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CMSN() As String
            Get
                Return ResourceManager.GetString("CMSN", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CNAC() As String
            Get
                Return ResourceManager.GetString("CNAC", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CNAD() As String
            Get
                Return ResourceManager.GetString("CNAD", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CNGP() As String
            Get
                Return ResourceManager.GetString("CNGP", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CNHD() As String
            Get
                Return ResourceManager.GetString("CNHD", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CNMC() As String
            Get
                Return ResourceManager.GetString("CNMC", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CNND() As String
            Get
                Return ResourceManager.GetString("CNND", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CNNT() As String
            Get
                Return ResourceManager.GetString("CNNT", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CNT() As String
            Get
                Return ResourceManager.GetString("CNT", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CNTB() As String
            Get
                Return ResourceManager.GetString("CNTB", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CNTC() As String
            Get
                Return ResourceManager.GetString("CNTC", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CNTF() As String
            Get
                Return ResourceManager.GetString("CNTF", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CNTM() As String
            Get
                Return ResourceManager.GetString("CNTM", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CNTN() As String
            Get
                Return ResourceManager.GetString("CNTN", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CNTR() As String
            Get
                Return ResourceManager.GetString("CNTR", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CNTS() As String
            Get
                Return ResourceManager.GetString("CNTS", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CNTT() As String
            Get
                Return ResourceManager.GetString("CNTT", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property COL() As String
            Get
                Return ResourceManager.GetString("COL", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property Collaborators() As String
            Get
                Return ResourceManager.GetString("Collaborators", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CPNS() As String
            Get
                Return ResourceManager.GetString("CPNS", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CRNS() As String
            Get
                Return ResourceManager.GetString("CRNS", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property CRPX() As String
            Get
                Return ResourceManager.GetString("CRPX", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DHDA() As String
            Get
                Return ResourceManager.GetString("DHDA", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DLVR() As String
            Get
                Return ResourceManager.GetString("DLVR", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DocuFix() As String
            Get
                Return ResourceManager.GetString("DocuFix", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DPDH() As String
            Get
                Return ResourceManager.GetString("DPDH", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DPHD() As String
            Get
                Return ResourceManager.GetString("DPHD", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DPLD() As String
            Get
                Return ResourceManager.GetString("DPLD", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DRCT() As String
            Get
                Return ResourceManager.GetString("DRCT", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DRDT() As String
            Get
                Return ResourceManager.GetString("DRDT", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DRHD() As String
            Get
                Return ResourceManager.GetString("DRHD", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DRHG() As String
            Get
                Return ResourceManager.GetString("DRHG", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DRMN() As String
            Get
                Return ResourceManager.GetString("DRMN", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DROD() As String
            Get
                Return ResourceManager.GetString("DROD", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DROG() As String
            Get
                Return ResourceManager.GetString("DROG", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DROM() As String
            Get
                Return ResourceManager.GetString("DROM", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DROT() As String
            Get
                Return ResourceManager.GetString("DROT", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DRPL() As String
            Get
                Return ResourceManager.GetString("DRPL", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property DRWD() As String
            Get
                Return ResourceManager.GetString("DRWD", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property EMAC() As String
            Get
                Return ResourceManager.GetString("EMAC", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property EMLO() As String
            Get
                Return ResourceManager.GetString("EMLO", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property EMLR() As String
            Get
                Return ResourceManager.GetString("EMLR", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property EMPC() As String
            Get
                Return ResourceManager.GetString("EMPC", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property EMPL() As String
            Get
                Return ResourceManager.GetString("EMPL", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property EMTE() As String
            Get
                Return ResourceManager.GetString("EMTE", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ENFS() As String
            Get
                Return ResourceManager.GetString("ENFS", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ENPC() As String
            Get
                Return ResourceManager.GetString("ENPC", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ENTM() As String
            Get
                Return ResourceManager.GetString("ENTM", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ENTP() As String
            Get
                Return ResourceManager.GetString("ENTP", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ENTS() As String
            Get
                Return ResourceManager.GetString("ENTS", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ENTU() As String
            Get
                Return ResourceManager.GetString("ENTU", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ENTY() As String
            Get
                Return ResourceManager.GetString("ENTY", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ENWD() As String
            Get
                Return ResourceManager.GetString("ENWD", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property FACE() As String
            Get
                Return ResourceManager.GetString("FACE", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property FCAT() As String
            Get
                Return ResourceManager.GetString("FCAT", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property FLOOR() As String
            Get
                Return ResourceManager.GetString("FLOOR", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property GAAC() As String
            Get
                Return ResourceManager.GetString("GAAC", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property GAAD() As String
            Get
                Return ResourceManager.GetString("GAAD", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property GAAM() As String
            Get
                Return ResourceManager.GetString("GAAM", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property GCAT() As String
            Get
                Return ResourceManager.GetString("GCAT", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ISMS() As String
            Get
                Return ResourceManager.GetString("ISMS", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ISPR() As String
            Get
                Return ResourceManager.GetString("ISPR", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ISST() As String
            Get
                Return ResourceManager.GetString("ISST", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ISTP() As String
            Get
                Return ResourceManager.GetString("ISTP", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property LSNS() As String
            Get
                Return ResourceManager.GetString("LSNS", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property MBCR() As String
            Get
                Return ResourceManager.GetString("MBCR", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property MBNC() As String
            Get
                Return ResourceManager.GetString("MBNC", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property MessurementsHistory() As String
            Get
                Return ResourceManager.GetString("MessurementsHistory", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property MTCD() As String
            Get
                Return ResourceManager.GetString("MTCD", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property MTCP() As String
            Get
                Return ResourceManager.GetString("MTCP", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property MTPL() As String
            Get
                Return ResourceManager.GetString("MTPL", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property MTPZ() As String
            Get
                Return ResourceManager.GetString("MTPZ", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property MTRC() As String
            Get
                Return ResourceManager.GetString("MTRC", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property MTRL() As String
            Get
                Return ResourceManager.GetString("MTRL", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property MTRP() As String
            Get
                Return ResourceManager.GetString("MTRP", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property MTRS() As String
            Get
                Return ResourceManager.GetString("MTRS", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property MTRT() As String
            Get
                Return ResourceManager.GetString("MTRT", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property MTRU() As String
            Get
                Return ResourceManager.GetString("MTRU", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property MTSD() As String
            Get
                Return ResourceManager.GetString("MTSD", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PAYB() As String
            Get
                Return ResourceManager.GetString("PAYB", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PAYM() As String
            Get
                Return ResourceManager.GetString("PAYM", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PAYT() As String
            Get
                Return ResourceManager.GetString("PAYT", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PLTP() As String
            Get
                Return ResourceManager.GetString("PLTP", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PRDT() As String
            Get
                Return ResourceManager.GetString("PRDT", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PRFS() As String
            Get
                Return ResourceManager.GetString("PRFS", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PRMC() As String
            Get
                Return ResourceManager.GetString("PRMC", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PRRT() As String
            Get
                Return ResourceManager.GetString("PRRT", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property PRTP() As String
            Get
                Return ResourceManager.GetString("PRTP", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property QRYS() As String
            Get
                Return ResourceManager.GetString("QRYS", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RMDT() As String
            Get
                Return ResourceManager.GetString("RMDT", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RTA() As String
            Get
                Return ResourceManager.GetString("RTA", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RTAG() As String
            Get
                Return ResourceManager.GetString("RTAG", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RTG() As String
            Get
                Return ResourceManager.GetString("RTG", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RTM() As String
            Get
                Return ResourceManager.GetString("RTM", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property RTMG() As String
            Get
                Return ResourceManager.GetString("RTMG", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property ScannedCarpets() As String
            Get
                Return ResourceManager.GetString("ScannedCarpets", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property SCAT() As String
            Get
                Return ResourceManager.GetString("SCAT", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property SCD() As String
            Get
                Return ResourceManager.GetString("SCD", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property SDC() As String
            Get
                Return ResourceManager.GetString("SDC", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property SMAC() As String
            Get
                Return ResourceManager.GetString("SMAC", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property SMMD() As String
            Get
                Return ResourceManager.GetString("SMMD", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property SMMS() As String
            Get
                Return ResourceManager.GetString("SMMS", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property SMTT() As String
            Get
                Return ResourceManager.GetString("SMTT", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property STAQ() As String
            Get
                Return ResourceManager.GetString("STAQ", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property STGL() As String
            Get
                Return ResourceManager.GetString("STGL", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property STGR() As String
            Get
                Return ResourceManager.GetString("STGR", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property STGS() As String
            Get
                Return ResourceManager.GetString("STGS", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property SZ() As String
            Get
                Return ResourceManager.GetString("SZ", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property SZD() As String
            Get
                Return ResourceManager.GetString("SZD", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property SZN() As String
            Get
                Return ResourceManager.GetString("SZN", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property SZS() As String
            Get
                Return ResourceManager.GetString("SZS", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property SZT() As String
            Get
                Return ResourceManager.GetString("SZT", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TASK() As String
            Get
                Return ResourceManager.GetString("TASK", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TAXC() As String
            Get
                Return ResourceManager.GetString("TAXC", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TAXP() As String
            Get
                Return ResourceManager.GetString("TAXP", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TAXS() As String
            Get
                Return ResourceManager.GetString("TAXS", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TBLU() As String
            Get
                Return ResourceManager.GetString("TBLU", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TRCA() As String
            Get
                Return ResourceManager.GetString("TRCA", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TRCC() As String
            Get
                Return ResourceManager.GetString("TRCC", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TRCD() As String
            Get
                Return ResourceManager.GetString("TRCD", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TRCK() As String
            Get
                Return ResourceManager.GetString("TRCK", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TRCP() As String
            Get
                Return ResourceManager.GetString("TRCP", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TRCR() As String
            Get
                Return ResourceManager.GetString("TRCR", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TRCS() As String
            Get
                Return ResourceManager.GetString("TRCS", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TRDL() As String
            Get
                Return ResourceManager.GetString("TRDL", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TRDS() As String
            Get
                Return ResourceManager.GetString("TRDS", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TREA() As String
            Get
                Return ResourceManager.GetString("TREA", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TRFC() As String
            Get
                Return ResourceManager.GetString("TRFC", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TRKD() As String
            Get
                Return ResourceManager.GetString("TRKD", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TRMT() As String
            Get
                Return ResourceManager.GetString("TRMT", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TRNC() As String
            Get
                Return ResourceManager.GetString("TRNC", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TRNM() As String
            Get
                Return ResourceManager.GetString("TRNM", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TRNP() As String
            Get
                Return ResourceManager.GetString("TRNP", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TRNR() As String
            Get
                Return ResourceManager.GetString("TRNR", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TRPA() As String
            Get
                Return ResourceManager.GetString("TRPA", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TRQA() As String
            Get
                Return ResourceManager.GetString("TRQA", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TRRS() As String
            Get
                Return ResourceManager.GetString("TRRS", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TRSA() As String
            Get
                Return ResourceManager.GetString("TRSA", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TRSD() As String
            Get
                Return ResourceManager.GetString("TRSD", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TRSF() As String
            Get
                Return ResourceManager.GetString("TRSF", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TRSR() As String
            Get
                Return ResourceManager.GetString("TRSR", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TRTC() As String
            Get
                Return ResourceManager.GetString("TRTC", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TRTD() As String
            Get
                Return ResourceManager.GetString("TRTD", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TRTP() As String
            Get
                Return ResourceManager.GetString("TRTP", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TRTS() As String
            Get
                Return ResourceManager.GetString("TRTS", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TRVA() As String
            Get
                Return ResourceManager.GetString("TRVA", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TSKD() As String
            Get
                Return ResourceManager.GetString("TSKD", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TSKS() As String
            Get
                Return ResourceManager.GetString("TSKS", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property TXOF() As String
            Get
                Return ResourceManager.GetString("TXOF", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property VPCH() As String
            Get
                Return ResourceManager.GetString("VPCH", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property VPCS() As String
            Get
                Return ResourceManager.GetString("VPCS", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property VPCT() As String
            Get
                Return ResourceManager.GetString("VPCT", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property VPIN() As String
            Get
                Return ResourceManager.GetString("VPIN", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property VPIS() As String
            Get
                Return ResourceManager.GetString("VPIS", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property VPLS() As String
            Get
                Return ResourceManager.GetString("VPLS", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property VPUI() As String
            Get
                Return ResourceManager.GetString("VPUI", resourceCulture)
            End Get
        End Property
        
        Public Shared ReadOnly Property XPNS() As String
            Get
                Return ResourceManager.GetString("XPNS", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
