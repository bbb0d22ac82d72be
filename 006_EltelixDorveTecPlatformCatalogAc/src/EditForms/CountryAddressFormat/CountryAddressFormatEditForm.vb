' Binds a country address format's NAME and FORMATSTRING as workflow input arguments, copies the
' bound ones onto CountryAddressFormatEditFormData, and loads an existing record through the
' client's LoadData for a record id.
Imports System.Activities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.CountryAddressFormat
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.CountryAddressFormat

  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
   Global.System.ComponentModel.DesignerAttribute(GetType(EditFormDesigner)),
   ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CountryAddressFormatEditForm")>
         Public NotInheritable Class CountryAddressFormatEditForm
        Inherits EditForm(Of CountryAddressFormatEditFormData)

        Public Property NAME As InArgument(Of String)

        Public Property FORMATSTRING As InArgument(Of String)

        ''' <summary>
        ''' Copies NAME and FORMATSTRING only when an expression is bound; binding FORMATSTRING
        ''' alone, for example, leaves fd.NAME at whatever value it already held.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As CountryAddressFormatEditFormData)

            If NAME.Expression IsNot Nothing Then
                fd.NAME = NAME.Get(context)
            End If

            If FORMATSTRING.Expression IsNot Nothing Then
                fd.FORMATSTRING = FORMATSTRING.Get(context)
            End If

        End Sub

        ''' <summary>
        ''' Context is not used. The Global-qualified name is needed because, inside this class, a
        ''' bare CountryAddressFormatEditForm means the activity itself rather than the client
        ''' class.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As WebAPI.DorveTecWebServiceProvider, recordId As String) As CountryAddressFormatEditFormData

            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.CountryAddressFormat.CountryAddressFormatEditForm.LoadData(provider, recordId)

        End Function

        ''' <summary>
        ''' These three strings match those returned by CountryAddressFormatEditFormLoad and
        ''' CountryAddressFormatEditFormSave, so the three activities describe the same catalog spec
        ''' and should be changed together.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Country Address Format Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edit a country address format"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Country Address Format"
            End Get
        End Property
    End Class
End Namespace
