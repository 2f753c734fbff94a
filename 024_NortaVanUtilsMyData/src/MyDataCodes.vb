''' <summary>
''' Supplies the fixed lookup tables of myDATA document types and VAT exemption categories as lists
''' of code and description items. Each function builds a new list on every call, so callers may
''' sort, filter or edit the result without affecting other callers. Document codes are strings in
''' dotted family.variant form, while exemption codes are integers. Nothing here validates or
''' deduplicates codes, and items come back in the order they are added.
''' </summary>
Public Module MyDataCodes


    ''' <summary>
    ''' Returns 24 document types in ascending family order. Code is a string, so sorting by it is
    ''' lexical: "11.1" sorts before "2.1", and numeric order needs splitting on the dot. Lookups
    ''' must match the exact text, e.g. Find(Function(d) d.Code = "5.1").
    ''' </summary>
    Public Function Documents() As List(Of Document)
        Dim List As New List(Of Document)

        ' Family 1 covers sales invoices, with 1.2 to 1.6 for intra-community deliveries,
        ' third-country deliveries, sales on behalf of third parties, settlement of third-party
        ' sales and supplementary documents.
        List.Add(New Document With {
            .Code = "1.1",
            .Description = "Τιμολόγιο Πώλησης"
            })
        List.Add(New Document With {
            .Code = "1.2",
            .Description = "Τιμολόγιο Πώλησης / Ενδοκοινοτικές Παραδόσεις "
            })
        List.Add(New Document With {
            .Code = "1.3",
            .Description = "Τιμολόγιο Πώλησης / Παραδόσεις Τρίτων Χωρών"
            })
        List.Add(New Document With {
            .Code = "1.4",
            .Description = "Τιμολόγιο Πώλησης / Πώληση για Λογαριασμό Τρίτων"
            })
        List.Add(New Document With {
            .Code = "1.5",
            .Description = "Τιμολόγιο Πώλησης / Εκκαθάριση - Πωλήσεων Τρίτων - Αμοιβή από Πωλήσεις Τρίτων"
            })
        List.Add(New Document With {
            .Code = "1.6",
            .Description = "Τιμολόγιο Πώλησης / Συμπληρωματικό Παραστατικό"
            })
        ' Family 2 covers service invoices, split like family 1 into domestic, intra-community,
        ' third-country and supplementary variants.
        List.Add(New Document With {
            .Code = "2.1",
            .Description = "Τιμολόγιο Παροχής"
            })
        List.Add(New Document With {
            .Code = "2.2",
            .Description = "Τιμολόγιο Παροχής / Ενδοκοινοτική Παροχή Υπηρεσιών"
            })
        List.Add(New Document With {
            .Code = "2.3",
            .Description = "Τιμολόγιο Παροχής / Παροχή Υπηρεσιών σε λήπτη Τρίτης Χώρας"
            })
        List.Add(New Document With {
            .Code = "2.4",
            .Description = "Τιμολόγιο Παροχής / Συμπληρωματικό Παραστατικό"
            })
        ' Family 3 covers titles of acquisition; there is no family 4, so the codes jump from 3.2
        ' to 5.1.
        List.Add(New Document With {
            .Code = "3.1",
            .Description = "Τίτλος Κτήσης (μη υπόχρεος Εκδότης)"
            })
        List.Add(New Document With {
            .Code = "3.2",
            .Description = "Τίτλος Κτήσης (άρνηση έκδοσης από υπόχρεο Εκδότη)"
            })
        ' Family 5 covers credit invoices: 5.1 is associated with an earlier document and 5.2 is
        ' not.
        List.Add(New Document With {
            .Code = "5.1",
            .Description = "Πιστωτικό Τιμολόγιο / Συσχετιζόμενο"
            })
        List.Add(New Document With {
            .Code = "5.2",
            .Description = "Πιστωτικό Τιμολόγιο  / Μη Συσχετιζόμενο"
            })
        ' Family 6 covers self-delivery (6.1) and self-use (6.2) records.
        List.Add(New Document With {
            .Code = "6.1",
            .Description = "Στοιχείο Αυτοπαράδοσης"
            })
        List.Add(New Document With {
            .Code = "6.2",
            .Description = "Στοιχείο Ιδιοχρησιμοποίησης"
           })
        ' Families 7 and 8 are income records for contracts and rents; the codes then jump from
        ' 8.2 to 11.1, with no 9 or 10 entries.
        List.Add(New Document With {
            .Code = "7.1",
            .Description = "Συμβόλαιο - Έσοδο"
            })
        List.Add(New Document With {
            .Code = "8.1",
            .Description = "Ενοίκια - Έσοδο"
            })
        List.Add(New Document With {
            .Code = "8.2",
            .Description = "Ειδικό Στοιχείο – Απόδειξης Είσπραξης Φόρου  Διαμονής"
            })
        ' Family 11 holds retail documents; 11.1 and 11.2 keep abbreviations as their
        ' descriptions, and 11.4 is the retail credit item.
        List.Add(New Document With {
            .Code = "11.1",
            .Description = "ΑΛΠ"
            })
        List.Add(New Document With {
            .Code = "11.2",
            .Description = "ΑΠΥ"
            })
        List.Add(New Document With {
            .Code = "11.3",
            .Description = "Απλοποιημένο Τιμολόγιο"
            })
        List.Add(New Document With {
            .Code = "11.4",
            .Description = "Πιστωτικό Στοιχ. Λιανικής"
            })
        List.Add(New Document With {
            .Code = "11.5",
            .Description = "Απόδειξη Λιανικής Πώλησης για Λογ/σμό Τρίτων"
            })
        Return List

    End Function

    ''' <summary>
    ''' Returns 27 categories whose codes run from 1 to 27 in order without gaps, so a category's
    ''' index is Code minus one: code 13 sits at index 12. Adding entries out of sequence would
    ''' break that shortcut.
    ''' </summary>
    Public Function vatExemptionCategories() As List(Of vatExemptionCategoryItem)
        Dim List As New List(Of vatExemptionCategoryItem)

        ' Codes 1 to 19 mean "without VAT" and cite VAT Code articles in ascending order, with
        ' code 1 citing articles 2 and 3 together.
        List.Add(New vatExemptionCategoryItem With {
                 .Code = 1,
                 .Description = "Χωρίς ΦΠΑ – άρθρο 2 και 3 του Κώδικα ΦΠΑ"
                 })
        List.Add(New vatExemptionCategoryItem With {
                 .Code = 2,
                 .Description = "Χωρίς ΦΠΑ - άρθρο 5 του Κώδικα ΦΠΑ"
                 })
        List.Add(New vatExemptionCategoryItem With {
                 .Code = 3,
                 .Description = "Χωρίς ΦΠΑ - άρθρο 13 του Κώδικα ΦΠΑ"
                 })
        List.Add(New vatExemptionCategoryItem With {
                 .Code = 4,
                 .Description = "Χωρίς ΦΠΑ - άρθρο 14 του Κώδικα ΦΠΑ"
                 })
        List.Add(New vatExemptionCategoryItem With {
                 .Code = 5,
                 .Description = "Χωρίς ΦΠΑ - άρθρο 16 του Κώδικα ΦΠΑ"
                 })
        List.Add(New vatExemptionCategoryItem With {
                 .Code = 6,
                 .Description = "Χωρίς ΦΠΑ - άρθρο 19 του Κώδικα ΦΠΑ"
                 })
        List.Add(New vatExemptionCategoryItem With {
                 .Code = 7,
                 .Description = "Χωρίς ΦΠΑ - άρθρο 22 του Κώδικα ΦΠΑ"
                 })
        List.Add(New vatExemptionCategoryItem With {
                 .Code = 8,
                 .Description = "Χωρίς ΦΠΑ - άρθρο 24 του Κώδικα ΦΠΑ"
                 })
        List.Add(New vatExemptionCategoryItem With {
                 .Code = 9,
                 .Description = "Χωρίς ΦΠΑ - άρθρο 25 του Κώδικα ΦΠΑ"
                 })
        List.Add(New vatExemptionCategoryItem With {
                 .Code = 10,
                 .Description = "Χωρίς ΦΠΑ - άρθρο 26 του Κώδικα ΦΠΑ"
                 })
        List.Add(New vatExemptionCategoryItem With {
                 .Code = 11,
                 .Description = "Χωρίς ΦΠΑ - άρθρο 27 του Κώδικα ΦΠΑ"
                 })
        ' Codes 11, 12 and 13 all rest on article 27. Codes 12 and 13 narrow it to high-seas
        ' vessels, and 13 names paragraph 27.1.γ specifically.
        List.Add(New vatExemptionCategoryItem With {
                 .Code = 12,
                 .Description = "Χωρίς ΦΠΑ - άρθρο 27  - Πλοία Ανοικτής Θαλάσσης του Κώδικα ΦΠΑ"
                 })
        List.Add(New vatExemptionCategoryItem With {
                 .Code = 13,
                 .Description = "Χωρίς ΦΠΑ - άρθρο 27.1.γ - Πλοία Ανοικτής Θαλάσσης του Κώδικα ΦΠΑ"
                 })
        List.Add(New vatExemptionCategoryItem With {
                 .Code = 14,
                 .Description = "Χωρίς ΦΠΑ - άρθρο 28 του Κώδικα ΦΠΑ"
                 })
        List.Add(New vatExemptionCategoryItem With {
                 .Code = 15,
                 .Description = "Χωρίς ΦΠΑ - άρθρο 39 του Κώδικα ΦΠΑ"
                 })
        List.Add(New vatExemptionCategoryItem With {
                 .Code = 16,
                 .Description = "Χωρίς ΦΠΑ - άρθρο 39α του Κώδικα ΦΠΑ"
                 })
        List.Add(New vatExemptionCategoryItem With {
                 .Code = 17,
                 .Description = "Χωρίς ΦΠΑ - άρθρο 40 του Κώδικα ΦΠΑ"
                 })
        List.Add(New vatExemptionCategoryItem With {
                 .Code = 18,
                 .Description = "Χωρίς ΦΠΑ - άρθρο 41 του Κώδικα ΦΠΑ"
                 })
        List.Add(New vatExemptionCategoryItem With {
                 .Code = 19,
                 .Description = "Χωρίς ΦΠΑ - άρθρο 47 του Κώδικα ΦΠΑ"
                 })
        ' Codes 20 to 23 differ in kind: their text says VAT is included rather than absent, under
        ' articles 43 to 46.
        List.Add(New vatExemptionCategoryItem With {
                 .Code = 20,
                 .Description = "ΦΠΑ εμπεριεχόμενος - άρθρο 43 του Κώδικα ΦΠΑ"
                 })
        List.Add(New vatExemptionCategoryItem With {
                 .Code = 21,
                 .Description = "ΦΠΑ εμπεριεχόμενος - άρθρο 44 του Κώδικα ΦΠΑ"
                 })
        List.Add(New vatExemptionCategoryItem With {
                 .Code = 22,
                 .Description = "ΦΠΑ εμπεριεχόμενος - άρθρο 45 του Κώδικα ΦΠΑ"
                 })
        List.Add(New vatExemptionCategoryItem With {
                 .Code = 23,
                 .Description = "ΦΠΑ εμπεριεχόμενος - άρθρο 46 του Κώδικα ΦΠΑ"
                 })
        ' Code 24 cites article 6, which breaks the ascending article order of codes 1 to 19, so
        ' code order is not article order.
        List.Add(New vatExemptionCategoryItem With {
                 .Code = 24,
                 .Description = "Χωρίς ΦΠΑ - άρθρο 6 του Κώδικα ΦΠΑ"
                 })
        ' Codes 25 and 26 cite ΠΟΛ decisions rather than VAT Code articles.
        List.Add(New vatExemptionCategoryItem With {
                 .Code = 25,
                 .Description = "Χωρίς ΦΠΑ - ΠΟΛ.1029/1995"
                 })
        List.Add(New vatExemptionCategoryItem With {
                 .Code = 26,
                 .Description = "Χωρίς ΦΠΑ - ΠΟΛ.1167/2015"
                 })
        ' Code 27 is the catch-all for exemptions that no earlier category covers.
        List.Add(New vatExemptionCategoryItem With {
                 .Code = 27,
                 .Description = "Λοιπές Εξαιρέσεις ΦΠΑ"
                 })
        Return List

    End Function

End Module
