' Spec ID holders that the loaders below read their spec IDs from. The classes were missing from the
' first commit, and so are the IDs: like the loaders whose _specId is left unset, these hold the empty
' spec ID until the real ones are known.

Namespace AddForms.Constituent
    Public NotInheritable Class ConstituentCodes
        Private Sub New()
        End Sub

        Public NotInheritable Class WebClientSpecifications
            Private Sub New()
            End Sub

            Public Const ConstituentBatchRowCommitAddForm As String = "00000000-0000-0000-0000-000000000000"
        End Class
    End Class
End Namespace

Namespace AddForms.ConstituentBatchRow
    Public NotInheritable Class ConstituentBatchRowAddForm3Constants
        Private Sub New()
        End Sub

        Public Const ID As String = "00000000-0000-0000-0000-000000000000"
    End Class
End Namespace

Namespace DataLists.TopLevel
    Public NotInheritable Class ConstituentProfileDashboardIdServices
        Private Sub New()
        End Sub

        Public Const DATALIST_CONSTITUENTPROFILEDASHBOARDRECOGNITIONSUMMARYDATALIST As String = "00000000-0000-0000-0000-000000000000"
        Public Const DATALIST_CONSTITUENTPROFILEDASHBOARDRELATIONSHIPMANAGERDATALIST As String = "00000000-0000-0000-0000-000000000000"
        Public Const DATALIST_CONSTITUENTPROFILEDASHBOARDREVENUEBYDESIGNATIONDATALIST As String = "00000000-0000-0000-0000-000000000000"
        Public Const DATALIST_CONSTITUENTPROFILEDASHBOARDREVENUESUMMARYDATALIST As String = "00000000-0000-0000-0000-000000000000"
    End Class

    Public NotInheritable Class Constants
        Private Sub New()
        End Sub

        Public NotInheritable Class DataListSpecIds
            Private Sub New()
            End Sub

            Public Const ConstituentProfileDashboardOrganizationRelationshipsDatalist As String = "00000000-0000-0000-0000-000000000000"
            Public Const ConstituentProfileDashboardPhoneDatalist As String = "00000000-0000-0000-0000-000000000000"
            Public Const ConstituentProfileDashboardPrimaryContactDatalist As String = "00000000-0000-0000-0000-000000000000"
            Public Const ConstituentProfileDashboardProspectPlanDatalist As String = "00000000-0000-0000-0000-000000000000"
            Public Const ConstituentProfileDashboardProspectSummaryDatalist As String = "00000000-0000-0000-0000-000000000000"
        End Class
    End Class
End Namespace
