' Sets a country address format's NAME and FORMATSTRING on existing
' CountryAddressFormatEditFormData from bound workflow arguments, with no loading or catalog spec
' strings of its own.
Imports System.Activities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.CountryAddressFormat
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.CountryAddressFormat

  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
   ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "CountryAddressFormatEditForm (Assign Values)")>
         Public NotInheritable Class CountryAddressFormatEditFormAssignValues
        Inherits FormDataAssignValues(Of CountryAddressFormatEditFormData)

        Public Property NAME As InArgument(Of String)

        Public Property FORMATSTRING As InArgument(Of String)

        ''' <summary>
        ''' Same rule as the edit form: an argument with no Expression is skipped, while one bound
        ''' to an expression yielding Nothing writes Nothing into the field.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As CountryAddressFormatEditFormData)

            If NAME.Expression IsNot Nothing Then
                fd.NAME = NAME.Get(context)
            End If

            If FORMATSTRING.Expression IsNot Nothing Then
                fd.FORMATSTRING = FORMATSTRING.Get(context)
            End If

        End Sub
    End Class
End Namespace
