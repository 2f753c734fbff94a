' Stand-in for the report and data access localizers: the code installs its own as Active; the stand-in's windows ask it for their captions.
Namespace DevExpress.XtraReports.Localization

    Public Enum ReportStringId
        PreviewFormCaption
        DesignerFormCaption
    End Enum

    Public Class ReportLocalizer
        Private Shared _active As ReportLocalizer = New ReportLocalizer()

        Public Shared Property Active As ReportLocalizer
            Get
                Return _active
            End Get
            Set(value As ReportLocalizer)
                _active = If(value, New ReportLocalizer())
            End Set
        End Property

        Public Overridable Function GetLocalizedString(id As ReportStringId) As String
            ' This stub gives Nothing for every id, and so do the two localizers below. DevExpress
            ' localizers return their built-in English text for the id.
            Return Nothing
        End Function
    End Class

End Namespace

Namespace DevExpress.DataAccess.Localization

    Public Enum DataAccessStringId
        QueryBuilderCaption
    End Enum

    Public Class DataAccessLocalizer
        Private Shared _active As DataAccessLocalizer = New DataAccessLocalizer()

        Public Shared Property Active As DataAccessLocalizer
            Get
                Return _active
            End Get
            Set(value As DataAccessLocalizer)
                _active = If(value, New DataAccessLocalizer())
            End Set
        End Property

        Public Overridable Function GetLocalizedString(id As DataAccessStringId) As String
            Return Nothing
        End Function
    End Class

End Namespace

Namespace DevExpress.DataAccess.UI.Localization

    Public Enum DataAccessUIStringId
        QueryBuilderOkButton
    End Enum

    Public Class DataAccessUILocalizer
        Private Shared _active As DataAccessUILocalizer = New DataAccessUILocalizer()

        Public Shared Property Active As DataAccessUILocalizer
            Get
                Return _active
            End Get
            Set(value As DataAccessUILocalizer)
                _active = If(value, New DataAccessUILocalizer())
            End Set
        End Property

        Public Overridable Function GetLocalizedString(id As DataAccessUIStringId) As String
            Return Nothing
        End Function
    End Class

End Namespace
