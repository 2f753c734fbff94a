Imports System.Net.Http
Imports System.Net.Mail
Imports Babel.Licensing
Imports NortaVan.Core.Licensing
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Utils.Params
Imports NortaVan.Utils.MyData
Imports NortaVan.Utils.Tracking
Imports NortaVan.Utils.Weblogs
Imports NortaVan.Utils.Viva
Imports OrbitLib

''' <summary>
''' Holds one BabelReporting instance, created on first use and shared by every caller in this class
''' and its nested classes.
''' </summary>
Public Class LogHelper

  Private Shared WithEvents _reporting As BabelReporting

  Private Shared ReadOnly Property reporting As BabelReporting
    Get
      ' Configuration and the two handlers are applied only while _reporting is Nothing, so each
      ' handler is registered once.
      If [Object].Equals(_reporting, Nothing) Then
        _reporting = New BabelReporting()
        Dim b = _reporting
        With b.Configuration
          ' Only the first entry of ActivationServer is used as the report service address.
          .ServiceUrl = NortaVan.Utils.Params.Helper.ActivationServer(0).ToString()
          .UseHttp(Sub(http)
                     ' Each HTTP request to the report service gives up after 3 seconds.
                     http.Timeout = TimeSpan.FromSeconds(3)
                     http.Handler = New HttpClientHandler() With {
                     .ServerCertificateCustomValidationCallback = Function(message, cert, chain, errors)
                                                                    ' The server certificate is accepted only when
                                                                    ' validation reported no SslPolicyErrors.
                                                                    Return errors = System.Net.Security.SslPolicyErrors.None
                                                                  End Function
                   }
                   End Sub)
          ' Every environment and system collector is off, so a report carries the exception data
          ' plus whatever BeforeSendReport adds.
          .ExceptionReportOptions = New ExceptionReportOptions() With {
          .Formatted = True,
          .Environment = New EnvironmentReportOptions() With {
          .CollectApplicationInformation = False,
          .CollectEnvironmentVariables = False,
          .CollectLoadedAssemblies = False,
          .CollectLoadeModules = False,
          .CollectProcessInformation = False,
          .CollectVirtualMachineInformation = False
          },
          .System = New SystemReportOptions() With {
          .CollectSystemInformation = False,
          .CollectMemoryInformation = False,
          .CollectDiskInformation = False,
          .CollectNetworkInformation = False,
          .CollectDisplayInformation = False,
          .CollectOsInformation = False,
          .CollectProcessorInformation = False
          }
        }
        End With

        AddHandler _reporting.BeforeSendReport, AddressOf reporting_BeforeSendReport
        AddHandler _reporting.AfterSendReport, AddressOf reporting_AfterSendReport

      End If

      Return _reporting

    End Get
  End Property

  Private Shared Sub reporting_BeforeSendReport(ByVal sender As Object, ByVal e As BeforeSendReportEventArgs)
    ' Every outgoing report gets the local send time under the "doDate" property.
    e.Report.Properties.Add("doDate", DateTime.Now)
  End Sub

  Private Shared Sub reporting_AfterSendReport(ByVal sender As Object, ByVal e As AfterSendReportEventArgs)
    Debug.WriteLine($"Report sent: {e.Report.Name}")
  End Sub

  Public Class ErrorLogs

    ''' <summary>
    ''' Ιδιότητα που επιστρέφει το κλειδί του προϊόντος από την άδεια χρήσης.
    ''' </summary>
    ''' <value>
    ''' Το κλειδί του προϊόντος ή <c>Nothing</c> αν δεν υπάρχει άδεια χρήσης.
    ''' </value>
    ''' <returns>
    ''' Επιστρέφει το <c>LicenseKey</c> της άδειας χρήσης αν υπάρχει, διαφορετικά επιστρέφει <c>Nothing</c>.
    ''' </returns>
    Public Shared ReadOnly Property Key() As String
      Get
        ' Returns Nothing when no license is loaded.
        Return If(Not [Object].Equals(NortaVan.Core.Licensing.LicenseHelper.License, Nothing), NortaVan.Core.Licensing.LicenseHelper.License.LicenseKey, Nothing)
      End Get
    End Property

    ''' <summary>
    ''' Ιδιότητα που επιστρέφει το ID του χρήστη από την άδεια χρήσης.
    ''' </summary>
    ''' <value>
    ''' Το ID του χρήστη ή <c>Nothing</c> αν δεν υπάρχει άδεια χρήσης.
    ''' </value>
    ''' <returns>
    ''' Επιστρέφει το <c>UserKey</c> του χρήστη αν υπάρχει, διαφορετικά επιστρέφει <c>Nothing</c>.
    ''' </returns>
    Public Shared ReadOnly Property UserKey() As String
      Get
        ' The check is on License, but the value comes from LicenseHelper.provider.
        Return If(Not [Object].Equals(NortaVan.Core.Licensing.LicenseHelper.License, Nothing), LicenseHelper.provider.UserKey, Nothing)
      End Get
    End Property

    ''' <summary>
    ''' Στέλνει ένα σφάλμα στην υπηρεσία καταγραφής.
    ''' </summary>
    ''' <param name="ex">Το σφάλμα που δημιουργήθηκε κατά την εκτέλεση του προγράμματος.</param>
    ''' <remarks>
    ''' Αυτή η μέθοδος χειρίζεται και στέλνει το σφάλμα στην υπηρεσία αναφοράς σφαλμάτων.
    ''' Εάν υπάρχει σφάλμα στην αποστολή του σφάλματος, εμφανίζεται ένα μήνυμα στον χρήστη.
    ''' </remarks>
    Public Shared Async Sub SendError(ByVal ex As Exception)
      ' With no license loaded, nothing is sent and nothing is shown.
      If Not [Object].Equals(NortaVan.Core.Licensing.LicenseHelper.License, Nothing) Then
        Try
          Dim errReport As Report = Report.FromException(ex, Nothing)
          With errReport
            .Date = DateTime.Now
            .Build()
          End With
          ' This token is never cancelled, so only the 3-second HTTP timeout limits the wait.
          Dim result As SendReportResult = Await reporting _
              .SendAsync(UserKey, errReport, New System.Threading.CancellationToken())


          ' Errors reported by the service and exceptions thrown while building or sending are
          ' both shown in the same message box.
          If result.IsError Then
            UiHelper.ShowMessageBox("Αποστολή σφάλματος", result.[Error])
          End If
        Catch exc As Exception
          UiHelper.ShowMessageBox("Αποστολή σφάλματος", exc.Message)
        End Try
      End If
    End Sub

  End Class


  Public Class Weblogs

    ''' <summary>
    ''' Χειρίζεται το συμβάν όταν ολοκληρώνεται η καταγραφή ενός σφάλματος στο weblog.
    ''' </summary>
    ''' <param name="sender">Ο αποστολέας του συμβάντος.</param>
    ''' <param name="e">Τα δεδομένα του συμβάντος <see cref="NortaVan.Utils.Weblogs.Support.ErrorLogCompletedEventArgs"/>.</param>
    Private Sub OnErrorLogCompleted(ByVal sender As Object, ByVal e As NortaVan.Utils.Weblogs.Support.ErrorLogCompletedEventArgs)

    End Sub


    ''' <param name="e">Το σφάλμα που προέκυψε κατά την εκτέλεση του προγράμματος.</param>
    ''' <remarks>
    ''' Αυτή η μέθοδος δημιουργεί ένα αντικείμενο <see cref="NortaVan.Utils.Weblogs.Support.Support"/>.
    ''' </remarks>
    Protected Friend Shared Sub Sendlog(ByVal e As Exception)
      Dim weblog = New NortaVan.Utils.Weblogs.Support.Support()
    End Sub

  End Class


End Class
