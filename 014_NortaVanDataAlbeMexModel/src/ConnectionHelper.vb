' Sets up XPO data access for the model classes from one named connection string in the
' application configuration. Connect installs a global data layer, while the other members hand
' out new providers and layers on request. The shared type list feeds the thread-safe path, where
' metadata is built before the layer exists. Connect must run before any session that relies on
' XpoDefault.DataLayer is created.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports System.Configuration


Public Class ConnectionHelper

    ''' <summary>
    ''' A class added to the model should also be added here, since only these types get their
    ''' schema metadata built before the thread-safe layer is created.
    ''' </summary>
    Shared persistentTypes() As Type = {
        GetType(ACNT), GetType(ACPC), GetType(APCT), GetType(APMT), GetType(APPL),
        GetType(APPM), GetType(AppointmentCategories), GetType(Appointments), GetType(AppointmentStatus), GetType(AppointmentTypes),
        GetType(APPP), GetType(APPS), GetType(APPT), GetType(APST), GetType(APTP),
        GetType(CIQC), GetType(CIQF), GetType(CIQR), GetType(CLGD), GetType(CLGT),
        GetType(CLRG), GetType(CLRM), GetType(CMSN), GetType(CNAC), GetType(CNAD),
        GetType(CNGP), GetType(CNHD), GetType(CNND), GetType(CNNT), GetType(CNT), GetType(CNTB), GetType(CNTC),
        GetType(CNTF), GetType(CNTM), GetType(CNTN), GetType(CNTR), GetType(CNTS),
        GetType(CNTT), GetType(COL), GetType(CPNS), GetType(CRNS), GetType(CRPX),
        GetType(db_securityadmin_LSSN), GetType(DHDA), GetType(DLVR), GetType(DPDH), GetType(DPHD),
        GetType(DPLD), GetType(DRCT), GetType(DRDT), GetType(DRHD), GetType(DRHG),
        GetType(DRMN), GetType(DROD), GetType(DROG), GetType(DROM), GetType(DROT),
        GetType(DRPL), GetType(DRWD), GetType(EMAC), GetType(EMLO), GetType(EMLR),
        GetType(EMPC), GetType(EMPL), GetType(EMTE), GetType(ENFS), GetType(ENPC),
        GetType(ENTM), GetType(ENTP), GetType(ENTS), GetType(ENTU), GetType(ENTY),
        GetType(ENWD), GetType(FCAT), GetType(FLOOR), GetType(GCAT), GetType(ISMS),
        GetType(ISPR), GetType(ISST), GetType(ISTP), GetType(IXQC), GetType(IXQF),
        GetType(IXQR), GetType(KAD), GetType(LSDT), GetType(LSMC), GetType(LSNS),
        GetType(LSPC), GetType(MACS), GetType(MBCR), GetType(MBNC), GetType(MTCD),
        GetType(MTCP), GetType(MTPL), GetType(MTPZ), GetType(MTRC), GetType(MTRL),
        GetType(MTRP), GetType(MTRS), GetType(MTRT), GetType(MTRU), GetType(MTSD),
        GetType(OFAC), GetType(OFCL), GetType(OFCP), GetType(OFCT), GetType(OFFR),
        GetType(OFPR), GetType(OFRM), GetType(OFTX), GetType(PAYB), GetType(PAYM),
        GetType(PAYT), GetType(PLTP), GetType(PRDT), GetType(PRFS), GetType(PRMC),
        GetType(PRRT), GetType(QRYS), GetType(RMDT), GetType(RTA), GetType(RTAG),
        GetType(RTG), GetType(RTM), GetType(RTMG), GetType(SAPT), GetType(ScannedCarpets),
        GetType(SCAT), GetType(SCD), GetType(SDC), GetType(SIDX), GetType(SIRO),
        GetType(SKEY), GetType(SMAC), GetType(SMMD), GetType(SMMS), GetType(SMTT),
        GetType(SSCC), GetType(SSCT), GetType(STAQ), GetType(STGL), GetType(STGR),
        GetType(STGS), GetType(SZ), GetType(SZD), GetType(SZG), GetType(SZN),
        GetType(SZS), GetType(SZT), GetType(TASK), GetType(TAXC), GetType(TAXP),
        GetType(TAXS), GetType(TBLU), GetType(TRCA), GetType(TRCD), GetType(TRCK),
        GetType(TRCP), GetType(TRCR), GetType(TRCS), GetType(TRDL), GetType(TRDS),
        GetType(TRFC), GetType(TRKD), GetType(TRNC), GetType(TRNM), GetType(TRNP),
        GetType(TRNR), GetType(TRPA), GetType(TRRS), GetType(TRSA), GetType(TRSD),
        GetType(TRSF), GetType(TRSR), GetType(TRTC), GetType(TRTD), GetType(TRTP),
        GetType(TRTS), GetType(TRVA), GetType(TSKD), GetType(TSKS), GetType(TXOF),
        GetType(VPCH), GetType(VPCS), GetType(VPCT), GetType(VPIN), GetType(VPIS),
        GetType(VPLS), GetType(VPUI)
    }
    Public Shared Function GetPersistentTypes() As Type()
        ' This returns a copy so callers cannot change the shared array. VB array bounds are upper
        ' indices, so for 3 types New Type(2) gives slots 0 to 2.
        Dim result As Type() = New Type(persistentTypes.Length - 1) {}
        Array.Copy(persistentTypes, result, persistentTypes.Length)
        Return result
    End Function

    Public Shared ReadOnly Property ConnectionString() As String
        Get
            ' The entry named "(local)" is read on each call. If the configuration has no such
            ' entry, the indexer returns Nothing and this line throws NullReferenceException.
            Return ConfigurationManager.ConnectionStrings("(local)").ConnectionString
        End Get
    End Property

    ''' <summary>
    ''' autoCreationOption tells XPO whether it may create or update the database and schema.
    ''' threadSafe picks a ThreadSafeDataLayer for use from several threads.
    ''' </summary>
    Public Shared Sub Connect(ByVal autoCreationOption As AutoCreateOption, Optional ByVal threadSafe As Boolean = False)
        If threadSafe Then
            ' ThreadSafeDataLayer to connect the session pool
            Dim provider As IDataStore = XpoDefault.GetConnectionProvider(ConnectionString, autoCreationOption)
            Dim dict As DevExpress.Xpo.Metadata.ReflectionDictionary = New DevExpress.Xpo.Metadata.ReflectionDictionary()
            ' This builds metadata for every listed type up front, which the thread-safe layer
            ' needs because its dictionary is shared across threads.
            dict.GetDataStoreSchema(persistentTypes)
            XpoDefault.DataLayer = New ThreadSafeDataLayer(dict, provider)
        Else
            ' The default connect method
            XpoDefault.DataLayer = XpoDefault.GetDataLayer(ConnectionString, autoCreationOption)
        End If
        ' This drops any existing default session, which was bound to the earlier data layer, so
        ' later code does not keep using it.
        XpoDefault.Session = Nothing
    End Sub
    ''' <summary>
    ''' Each call builds a new provider from the configured string and leaves XpoDefault unchanged.
    ''' </summary>
    Public Shared Function GetConnectionProvider(ByVal autoCreationOption As AutoCreateOption) As IDataStore
        Return XpoDefault.GetConnectionProvider(ConnectionString, autoCreationOption)
    End Function
    ''' <summary>
    ''' This works the same way, but XPO fills objectsToDisposeOnDisconnect with the objects the
    ''' caller must dispose when finished.
    ''' </summary>
    Public Shared Function GetConnectionProvider(ByVal autoCreationOption As AutoCreateOption, ByRef objectsToDisposeOnDisconnect() As IDisposable) As IDataStore
        Return XpoDefault.GetConnectionProvider(ConnectionString, autoCreationOption, objectsToDisposeOnDisconnect)
    End Function
    ''' <summary>
    ''' This returns a new data layer without installing it as XpoDefault.DataLayer, so the caller
    ''' passes it to its own sessions.
    ''' </summary>
    Public Shared Function GetDataLayer(ByVal autoCreationOption As AutoCreateOption) As IDataLayer
        Return XpoDefault.GetDataLayer(ConnectionString, autoCreationOption)
    End Function

End Class
