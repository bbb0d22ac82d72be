' Builds a workflow activity for editing a Country record. It fetches the record's current form
' data from the web API client and lets workflow arguments overwrite chosen fields before the
' EditForm base class carries on with the data. ExecuteDataFormLoad supplies the loaded
' CountryEditForm2Data for a record id, and AssignValuesToFormData writes the argument values onto
' that object. The base class decides when each is called. The three CatalogSpec properties return
' fixed text that labels the activity and ties it to Country records.
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Country
Imports Eltelix.DorveTec.WebAPI


Namespace EditForms.Country
<Designer(GetType(EditFormDesigner))>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CountryEditForm2")>
Public NotInheritable Class CountryEditForm2
Inherits EditForm(Of CountryEditForm2Data)

    Public Property DESCRIPTION As InArgument(Of System.String)

    Public Property ABBREVIATION As InArgument(Of System.String)

    Public Property COUNTRYADDRESSFORMATID As InArgument(Of System.Guid?)

    Public Property INACTIVE As InArgument(Of Boolean?)

    Public Property ALLOWVALIDATION As InArgument(Of Boolean?)

    Public Property VALIDATIONCOUNTRYCODE As InArgument(Of CountryEditForm2Data.VALIDATIONCOUNTRYCODEVALUES)

    ''' <summary>
    ''' An argument is copied only when the designer has bound an expression to it, so an unbound
    ''' argument leaves the loaded value in place. A bound expression that evaluates to Nothing
    ''' still overwrites the field: INACTIVE bound to Nothing sets fd.INACTIVE to Nothing rather
    ''' than keeping the loaded value.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As CountryEditForm2Data)

        If (Me.DESCRIPTION.Expression IsNot Nothing) Then
            fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
        End If

        If (Me.ABBREVIATION.Expression IsNot Nothing) Then
            fd.ABBREVIATION = Me.ABBREVIATION.Get(context)
        End If

        If (Me.COUNTRYADDRESSFORMATID.Expression IsNot Nothing) Then
            fd.COUNTRYADDRESSFORMATID = Me.COUNTRYADDRESSFORMATID.Get(context)
        End If

        If (Me.INACTIVE.Expression IsNot Nothing) Then
            fd.INACTIVE = Me.INACTIVE.Get(context)
        End If

        If (Me.ALLOWVALIDATION.Expression IsNot Nothing) Then
            fd.ALLOWVALIDATION = Me.ALLOWVALIDATION.Get(context)
        End If

        If (Me.VALIDATIONCOUNTRYCODE.Expression IsNot Nothing) Then
            fd.VALIDATIONCOUNTRYCODE = Me.VALIDATIONCOUNTRYCODE.Get(context)
        End If


    End Sub

    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As System.String) As CountryEditForm2Data
        ' The Global-qualified path is needed because the web API client class has the same name,
        ' CountryEditForm2, as this activity, and an unqualified name would resolve to this
        ' activity instead. The workflow context is not used here.
        Dim fd = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Country.CountryEditForm2.LoadData(provider, recordId)

        Return fd
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Country Edit Form 2"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "Edit DataForm Template for Country records"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Country"
        End Get
    End Property

End Class
End Namespace
