' Translates between display text and enum values for the financial account form's two code
' tables, account type and EFT status. For each table, GetList gives the texts in enum order,
' GetId turns a text into its enum member and GetDescription turns a member back into its text. So
' GetDescription(GetId(x)) returns x for each listed text. The two directions handle unknown input
' differently: GetId throws, while GetDescription returns String.Empty.
Imports Eltelix.DorveTec.XMLTypes
Imports Eltelix.DorveTec.WebApi

Namespace AddForms.ConstituentFinancialAccount
''' <summary>
''' Codes for codetables for the ConstituentFinancialAccount add form
''' </summary>
Public NotInheritable Class ConstituentFinancialAccountAddFormCodes

        ''' <summary>
        ''' Private constructor, so the class is only a holder for shared functions.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Returns the list of descriptions of the ACCOUNTTYPEVALUES codetable
        ''' </summary>
        ''' <returns>string[]</returns>
        Public Shared Function ACCOUNTTYPEVALUES_GetList() As String()
            ' The array position of each text matches the numeric value of its enum member: index
            ' 0 is Checking (0) and index 1 is Savings (1), so a selected index can be cast
            ' straight to ACCOUNTTYPEVALUES. A new array is built on each call, so a caller that
            ' changes it does not affect later calls.
            Return New String(){
            "Checking",
            "Savings" }
        End Function
        
        ''' <summary>
        ''' Returns the id for the ACCOUNTTYPEVALUES codetable
        ''' </summary>
        ''' <param name="description">string</param>
        ''' <returns>ConstituentFinancialAccountAddFormData.ACCOUNTTYPEVALUES</returns>
        Public Shared Function ACCOUNTTYPEVALUES_GetId(description As String) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentFinancialAccount.ConstituentFinancialAccountAddFormData.ACCOUNTTYPEVALUES
            ' Matches the whole text against each listed description; for example "Savings"
            ' returns ACCOUNTTYPEVALUES.Savings, whose value is 1.
            Select Case description
                Case "Checking"
                    Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentFinancialAccount.ConstituentFinancialAccountAddFormData.ACCOUNTTYPEVALUES.Checking
                Case "Savings"
                    Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentFinancialAccount.ConstituentFinancialAccountAddFormData.ACCOUNTTYPEVALUES.Savings
                
            End Select

            ' Any text that is not listed, Nothing included, reaches this line and raises
            ' ArgumentOutOfRangeException naming the description parameter.
            Throw New ArgumentOutOfRangeException("description")
        End Function

        ''' <summary>
        ''' Returns the description for the ACCOUNTTYPEVALUES codetable
        ''' </summary>
        ''' <param name="id">ConstituentFinancialAccountAddFormData.ACCOUNTTYPEVALUES</param>
        ''' <returns>string</returns>
        Public Shared Function ACCOUNTTYPEVALUES_GetDescription(id As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentFinancialAccount.ConstituentFinancialAccountAddFormData.ACCOUNTTYPEVALUES) As String
            Select Case id
            
                Case Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentFinancialAccount.ConstituentFinancialAccountAddFormData.ACCOUNTTYPEVALUES.Checking
                    Return "Checking"

                Case Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentFinancialAccount.ConstituentFinancialAccountAddFormData.ACCOUNTTYPEVALUES.Savings
                    Return "Savings"

            End Select
            ' Reached only for a value with no named member, such as an ACCOUNTTYPEVALUES cast
            ' from 2, which gets String.Empty instead of an exception.
            Return String.Empty
        End Function

        ''' <summary>
        ''' Returns the list of descriptions of the EFTSTATUSCODEVALUES codetable
        ''' </summary>
        ''' <returns>string[]</returns>
        Public Shared Function EFTSTATUSCODEVALUES_GetList() As String()
            ' The texts appear in enum order (Prenotify 0, In process 1, EFT 2, Inactive 3), so
            ' the index of a text is its numeric code.
            Return New String(){
            "Prenotify",
            "In process",
            "EFT",
            "Inactive" }
        End Function
        
        ''' <summary>
        ''' Returns the id for the EFTSTATUSCODEVALUES codetable
        ''' </summary>
        ''' <param name="description">string</param>
        ''' <returns>ConstituentFinancialAccountAddFormData.EFTSTATUSCODEVALUES</returns>
        Public Shared Function EFTSTATUSCODEVALUES_GetId(description As String) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentFinancialAccount.ConstituentFinancialAccountAddFormData.EFTSTATUSCODEVALUES
            Select Case description
                Case "Prenotify"
                    Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentFinancialAccount.ConstituentFinancialAccountAddFormData.EFTSTATUSCODEVALUES.Prenotify
                ' The text has a space and a lower-case p, while the enum member is In_Process.
                ' Only this exact text maps to that member, and EFTSTATUSCODEVALUES_GetDescription
                ' returns the same text, so the round trip holds.
                Case "In process"
                    Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentFinancialAccount.ConstituentFinancialAccountAddFormData.EFTSTATUSCODEVALUES.In_Process
                Case "EFT"
                    Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentFinancialAccount.ConstituentFinancialAccountAddFormData.EFTSTATUSCODEVALUES.EFT
                Case "Inactive"
                    Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentFinancialAccount.ConstituentFinancialAccountAddFormData.EFTSTATUSCODEVALUES.Inactive
                
            End Select

            ' Unlisted text raises ArgumentOutOfRangeException, the same as in
            ' ACCOUNTTYPEVALUES_GetId.
            Throw New ArgumentOutOfRangeException("description")
        End Function

        ''' <summary>
        ''' Returns the description for the EFTSTATUSCODEVALUES codetable
        ''' </summary>
        ''' <param name="id">ConstituentFinancialAccountAddFormData.EFTSTATUSCODEVALUES</param>
        ''' <returns>string</returns>
        Public Shared Function EFTSTATUSCODEVALUES_GetDescription(id As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentFinancialAccount.ConstituentFinancialAccountAddFormData.EFTSTATUSCODEVALUES) As String
            Select Case id
            
                Case Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentFinancialAccount.ConstituentFinancialAccountAddFormData.EFTSTATUSCODEVALUES.Prenotify
                    Return "Prenotify"

                Case Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentFinancialAccount.ConstituentFinancialAccountAddFormData.EFTSTATUSCODEVALUES.In_Process
                    Return "In process"

                Case Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentFinancialAccount.ConstituentFinancialAccountAddFormData.EFTSTATUSCODEVALUES.EFT
                    Return "EFT"

                Case Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentFinancialAccount.ConstituentFinancialAccountAddFormData.EFTSTATUSCODEVALUES.Inactive
                    Return "Inactive"

            End Select
            ' Any value outside 0 to 3, for example one cast from a stored byte of 4, returns
            ' String.Empty.
            Return String.Empty
        End Function


End Class
End Namespace
