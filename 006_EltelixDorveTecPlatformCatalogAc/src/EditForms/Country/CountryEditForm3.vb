' Defines the Country edit activity for the third form, which differs from the second only by its
' DEFAULT argument. Form data for a record id comes from the web API client's LoadData.
' AssignValuesToFormData then copies each bound argument onto it, so only the fields the workflow
' sets replace loaded values. The CatalogSpec properties are fixed strings naming the form and its
' Country record type, and they match those on the separate Load and Save activities for this
' form.
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Country
Imports Eltelix.DorveTec.WebAPI


Namespace EditForms.Country
<Designer(GetType(EditFormDesigner))>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CountryEditForm3")>
Public NotInheritable Class CountryEditForm3
Inherits EditForm(Of CountryEditForm3Data)

    Public Property DESCRIPTION As InArgument(Of System.String)

    Public Property ABBREVIATION As InArgument(Of System.String)

    Public Property COUNTRYADDRESSFORMATID As InArgument(Of System.Guid?)

    Public Property INACTIVE As InArgument(Of Boolean?)

    Public Property ALLOWVALIDATION As InArgument(Of Boolean?)

    Public Property VALIDATIONCOUNTRYCODE As InArgument(Of CountryEditForm3Data.VALIDATIONCOUNTRYCODEVALUES)

    ''' <summary>
    ''' Square brackets are required because Default is a Visual Basic keyword. After Me. the member
    ''' can be written without them.
    ''' </summary>
    Public Property [DEFAULT] As InArgument(Of Boolean?)

    ''' <summary>
    ''' Each guard tests Expression rather than the value. An unbound argument is skipped, while a
    ''' bound one that yields Nothing clears the field.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As CountryEditForm3Data)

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

        If (Me.DEFAULT.Expression IsNot Nothing) Then
            fd.DEFAULT = Me.DEFAULT.Get(context)
        End If

    End Sub

    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As System.String) As CountryEditForm3Data
        ' Global qualification makes the call reach the web API client's CountryEditForm3 rather
        ' than this activity class of the same name. The context argument is not used.
        Dim fd = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Country.CountryEditForm3.LoadData(provider, recordId)

        Return fd
    End Function

    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Country Edit Form 3"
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
