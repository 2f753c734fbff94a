Imports System.Text.Json.Serialization

Namespace Simply.Schema.Invoice
    ' Αποτελεί τη γραμμή παραστατικού, προϊόν ή υπηρεσία
    Public Class lstLineItem
        ' 2.4.1 . Αφορά στη συμπλήρωση του αύξοντα αριθμού γραμμής παραστατικού.	NO
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
        Public Property LineNumber As Integer
        ''' <summary>
        ''' Barcode is a Long, so the attribute below leaves a zero out of the JSON. A number also
        ''' cannot keep any leading zeros the barcode was printed with.
        ''' </summary>
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
        Public Property Barcode As Long
        ''' <summary>
        ''' The default of a String is Nothing, so the name is omitted only when it was never set.
        ''' An empty string is still written out.
        ''' </summary>
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
        Public Property Name As String
        '2.4.4 . Αφορά τη συμπλήρωση ποσότητας του προϊόντος ή υπηρεσίας (στη συμπλήρωση - ανάλογα με τη μονάδα μέτρησης που έχει δηλωθεί – υποχρεωτική ή όχι).	NO
        Public Property Quantity As Decimal
        '2.4.5 . Αφορά τη συμπλήρωση επιπλέον πληροφορίας ως σχόλιο της συναλλαγής σε γραμμή, την οποία θέλει να λάβει υπόψη ο αποστολέας.	NO
        Public Property Notes As String
        '2.4.6 Αφορά τη συμπλήρωση επιπλέον πληροφορίας ως σχόλιο της συναλλαγής σε γραμμή, την οποία θέλει να λάβει υπόψη ο αποστολέας.	NO
        Public Property AdditionalNotes As String
        '2.4.7 Αφορά στην αρίθμηση της συνολικής αξίας της γραμμής προ ΦΠΑ	NO
        Public Property Total As Decimal
        '1.4.10 Αφορά στο συνολικό ποσό ΦΠΑ της γραμμής.	YES
        Public Property VATAmount As Decimal
        '2.4.11 .Αφορά στο ποσοστό ΦΠΑ που αντιστοιχεί στο προϊόν ή την υπηρεσία της γραμμής (Βλέπε 2.5.1.3.ΦΠΑ_Κατηγορία	YES
        Public Property VATPerc As Decimal
        '2.4.12 Αφορά στη συμπλήρωση ποσού συνολικής αξίας της γραμμής, συμπεριλαμβανομένου του ΦΠΑ	NO
        <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
        Public Property TotalWithVAT As Decimal
        '2.4.13 Αφορά στη συμπλήρωση τιμής ανά μονάδα πριν την έκπτωση	NO
        Public Property UnitPrice As Decimal
        '2.4.14 Αφορά στη συμπλήρωση ποσοστού έκπτωσης (0-100)	YES
        Public Property UnitDesc As Integer
        '2.4.15 Αφορά την κωδικοποιημένη ένδειξη του κωδικού του εσόδου (πελάτης).	YES
        Public Property IncomeCode As String
        '2.4.18 Αφορά στον κωδικό της έκτακτης περίπτωσης απαλλαγής για ΦΠΑ 0% ή για λοιπές περιπτώσεις φορολογικής απαλλαγής.	YES
        Public Property EInvoiceIncomeClassTypeCode As String
        '2.4.16 Αφορά την κωδικοποιημένη ένδειξη του κωδικού ανοίγματος του τερματικού Ταμειακής Mηχανής (προμηθευτής).	YES
        Public Property ExpenseCode As String
        '2.4.19 Αφορά στον κωδικό της έκτακτης περίπτωσης απαλλαγής για ΦΠΑ 0% ή για λοιπές περιπτώσεις φορολογικής απαλλαγής	YES
        Public Property EInvoiceExpenseClassTypeCode As String
        '2.4.17 Συμπληρώνεται σε περίπτωση απαλλαγής από το ΦΠΑ. Στον παρακάτω πίνακα καταγράφοντα οι διευκρινίσεις του exVatCategory.	YES
        Public Property ReasonForTaxExp As String
        '2.4.20. Αφορά στην κατηγορία του Ελληνικού ΦΠΑ (i) που αντιστοιχεί στο προϊόν ή την υπηρεσία της γραμμής. Η λίστα με τα αποδεκτά ΦΠΑ αποτελεί enum (2.5.1.3.ΦΠΑ_Κατηγορία).	YES
        Public Property VATCategory As Integer
        '2.4.21Αφορά στη συμπλήρωση της κατηγορίας της μονάδας μέτρησης που ισχύει για τη συγκεκριμένη γραμμή (βλέπε 2.5.3. Κατηγορίες Μέτρησης).	YES
        Public Property MeasurementUnit As Integer
        '2.4.22.1. withheldAmount	Αφορά στη συμπλήρωση ποσού κατακρατήσεων Ν.4172/2013 - άρθρο 64	NO
        Public Property withheldAmount As Decimal
        '2.4.22.2. withheldPercent	Αφορά στη συμπλήρωση ποσοστού κατακρατήσεων Ν.4172/2013 - άρθρο 64	YES (Enum)
        Public Property withheldPercentCategory As String
        '2.4.23.1. stampDutyAmount	Αφορά στη συμπλήρωση ποσού χαρτοσήμου	NO
        Public Property stampDutyAmount As Decimal
        '2.4.23.2. stampDutyPercent	Αφορά στη συμπλήρωση ποσοστού χαρτοσήμου	YES (Enum)
        Public Property stampDutyPercentCategory As String
        '2.4.24.1. feesAmount	Αφορά στη συμπλήρωση δικαιωμάτων υπέρ τρίτων	NO
        Public Property feesAmount As Decimal
        '2.4.24.2. feesPercent	Αφορά στη συμπλήρωση δικαιωμάτων υπέρ τρίτων	YES (Enum)
        Public Property feesPercentCategory As String
        '2.4.25.1. otherTaxesAmount	Αφορά στη συμπλήρωση ποσού για άλλους φόρους	NO
        Public Property otherTaxesAmount As Decimal
        '2.4.25.2. otherTaxesPercent	Αφορά στη συμπλήρωση ποσοστού για άλλους φόρους	YES (Enum)
        Public Property otherTaxesPercentCategory As String
        'CustomField1 Αυτό το πεδίο χρησιμοποιείται για να εισάγει οποιαδήποτε επιπλέον πληροφορία στη γραμμή του παραστατικού. Το περιεχόμενο μπορεί να είναι σειρά αριθμών και γραμμάτων.	NO Simply 1
        Public Property CustomField1 As String
        'CustomField2 Αυτό το πεδίο χρησιμοποιείται για να εισάγει οποιαδήποτε επιπλέον πληροφορία στη γραμμή του παραστατικού. Το περιεχόμενο μπορεί να είναι σειρά αριθμών και γραμμάτων.	NO Simply 1
        Public Property CustomField2 As String
        'CustomField3 Αυτό το πεδίο χρησιμοποιείται για να εισάγει οποιαδήποτε επιπλέον πληροφορία στη γραμμή του παραστατικού. Το περιεχόμενο μπορεί να είναι σειρά αριθμών και γραμμάτων.	NO Simply 1
        Public Property CustomField3 As String
        'CustomField4 Αυτό το πεδίο χρησιμοποιείται για να εισάγει οποιαδήποτε επιπλέον πληροφορία στη γραμμή του παραστατικού. Το περιεχόμενο μπορεί να είναι σειρά αριθμών και γραμμάτων.	NO Simply 1
        Public Property CustomField4 As String
        'CustomField5 Αυτό το πεδίο χρησιμοποιείται για να εισάγει οποιαδήποτε επιπλέον πληροφορία στη γραμμή του παραστατικού. Το περιεχόμενο μπορεί να είναι σειρά αριθμών και γραμμάτων.	NO Simply 1
        Public Property CustomField5 As String
    End Class

    ''' <summary>
    ''' One row of the VAT breakdown. None of these properties has a JsonIgnore attribute, so zero
    ''' amounts and an unset name are still written. This differs from the line fields above that
    ''' skip their defaults.
    ''' </summary>
    Public Class VatAnalysis
        Public Property Name As String
        ''' <summary>
        ''' Percentage and the two amounts are Decimal, so adding up many line values keeps exact
        ''' cents without binary rounding drift.
        ''' </summary>
        Public Property Percentage As Decimal
        Public Property VatAmount As Decimal
        Public Property UnderlyingValue As Decimal
    End Class
End Namespace
