' Exposes each editable field of a country record as a workflow input argument, and copies the
' bound ones onto a CountryEditForm4Data instance. It also loads an existing record by passing a
' record id to the web API client's LoadData. The class inherits EditForm(Of
' CountryEditForm4Data), overrides its value-assignment and load hooks, and supplies three fixed
' catalog spec strings that identify the Country edit form.
Imports System.Activities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Country
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Country

  ''' <summary>
  ''' The designer attribute attaches EditFormDesigner, and the toolbox attribute names the embedded
  ''' icon resource and the caption CountryEditForm4; the class is sealed, so new fields are added
  ''' here as arguments.
  ''' </summary>
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
   Global.System.ComponentModel.DesignerAttribute(GetType(EditFormDesigner)),
   ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CountryEditForm4")>
         Public NotInheritable Class CountryEditForm4
        Inherits EditForm(Of CountryEditForm4Data)

        ''' <summary>
        ''' Each argument property below pairs with the same-named field of CountryEditForm4Data and
        ''' is copied only when a workflow author binds an expression to it.
        ''' </summary>
        Public Property DESCRIPTION() As InArgument(Of String)

        Public Property ABBREVIATION() As InArgument(Of String)

        ''' <summary>
        ''' Nullable Guid, so a bound expression that yields Nothing clears the format link on the
        ''' form data instead of leaving it untouched.
        ''' </summary>
        Public Property COUNTRYADDRESSFORMATID() As InArgument(Of Global.System.Nullable(Of Global.System.Guid))

        Public Property INACTIVE() As InArgument(Of Global.System.Nullable(Of Boolean))

        Public Property ALLOWVALIDATION() As InArgument(Of Global.System.Nullable(Of Boolean))

        ''' <summary>
        ''' Typed with the enum nested in CountryEditForm4Data, so a bound value must be one of that
        ''' enum's members to pass straight into fd.VALIDATIONCOUNTRYCODE.
        ''' </summary>
        Public Property VALIDATIONCOUNTRYCODE() As InArgument(Of CountryEditForm4Data.VALIDATIONCOUNTRYCODEVALUES)

        Public Property ADDRESSLABEL() As InArgument(Of String)

        Public Property CITYLABEL() As InArgument(Of String)

        Public Property REGIONLABEL() As InArgument(Of String)

        Public Property POSTCODELABEL() As InArgument(Of String)

        Public Property DPCLABEL() As InArgument(Of String)

        Public Property CARTLABEL() As InArgument(Of String)

        Public Property LOTLABEL() As InArgument(Of String)

        Public Property COUNTYLABEL() As InArgument(Of String)

        Public Property CONGRESSIONALDISTRICTLABEL() As InArgument(Of String)

        Public Property STATEHOUSEDISTRICTLABEL() As InArgument(Of String)

        Public Property STATESENATEDISTRICTLABEL() As InArgument(Of String)

        Public Property LOCALPRECINCTLABEL() As InArgument(Of String)

        ''' <summary>
        ''' Nullable Byte: a bound value must lie between 0 and 255, and Nothing clears the stored
        ''' code.
        ''' </summary>
        Public Property PHONEFORMATCODE() As InArgument(Of Global.System.Nullable(Of Byte))

        Public Property COUNTRYCODE() As InArgument(Of String)

        Public Property ISO3166() As InArgument(Of String)

        ''' <summary>
        ''' Each argument is copied into fd only when its Expression is set, and unbound arguments
        ''' leave fd's current value as it was. For example, with only DESCRIPTION bound to "Canada"
        ''' and INACTIVE bound to an expression yielding Nothing, fd.DESCRIPTION becomes "Canada",
        ''' fd.INACTIVE becomes Nothing, and the other nineteen fields keep their earlier values.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As CountryEditForm4Data)

            ' Testing Expression rather than the value separates an unbound argument from one
            ' bound to an empty or Nothing result, so only the unbound case skips the assignment.
            If DESCRIPTION.Expression IsNot Nothing Then
                fd.DESCRIPTION = DESCRIPTION.Get(context)
            End If

            If ABBREVIATION.Expression IsNot Nothing Then
                fd.ABBREVIATION = ABBREVIATION.Get(context)
            End If

            If COUNTRYADDRESSFORMATID.Expression IsNot Nothing Then
                fd.COUNTRYADDRESSFORMATID = COUNTRYADDRESSFORMATID.Get(context)
            End If

            If INACTIVE.Expression IsNot Nothing Then
                fd.INACTIVE = INACTIVE.Get(context)
            End If

            If ALLOWVALIDATION.Expression IsNot Nothing Then
                fd.ALLOWVALIDATION = ALLOWVALIDATION.Get(context)
            End If

            If VALIDATIONCOUNTRYCODE.Expression IsNot Nothing Then
                fd.VALIDATIONCOUNTRYCODE = VALIDATIONCOUNTRYCODE.Get(context)
            End If

            If ADDRESSLABEL.Expression IsNot Nothing Then
                fd.ADDRESSLABEL = ADDRESSLABEL.Get(context)
            End If

            If CITYLABEL.Expression IsNot Nothing Then
                fd.CITYLABEL = CITYLABEL.Get(context)
            End If

            If REGIONLABEL.Expression IsNot Nothing Then
                fd.REGIONLABEL = REGIONLABEL.Get(context)
            End If

            If POSTCODELABEL.Expression IsNot Nothing Then
                fd.POSTCODELABEL = POSTCODELABEL.Get(context)
            End If

            If DPCLABEL.Expression IsNot Nothing Then
                fd.DPCLABEL = DPCLABEL.Get(context)
            End If

            If CARTLABEL.Expression IsNot Nothing Then
                fd.CARTLABEL = CARTLABEL.Get(context)
            End If

            If LOTLABEL.Expression IsNot Nothing Then
                fd.LOTLABEL = LOTLABEL.Get(context)
            End If

            If COUNTYLABEL.Expression IsNot Nothing Then
                fd.COUNTYLABEL = COUNTYLABEL.Get(context)
            End If

            If CONGRESSIONALDISTRICTLABEL.Expression IsNot Nothing Then
                fd.CONGRESSIONALDISTRICTLABEL = CONGRESSIONALDISTRICTLABEL.Get(context)
            End If

            If STATEHOUSEDISTRICTLABEL.Expression IsNot Nothing Then
                fd.STATEHOUSEDISTRICTLABEL = STATEHOUSEDISTRICTLABEL.Get(context)
            End If

            If STATESENATEDISTRICTLABEL.Expression IsNot Nothing Then
                fd.STATESENATEDISTRICTLABEL = STATESENATEDISTRICTLABEL.Get(context)
            End If

            If LOCALPRECINCTLABEL.Expression IsNot Nothing Then
                fd.LOCALPRECINCTLABEL = LOCALPRECINCTLABEL.Get(context)
            End If

            If PHONEFORMATCODE.Expression IsNot Nothing Then
                fd.PHONEFORMATCODE = PHONEFORMATCODE.Get(context)
            End If

            If COUNTRYCODE.Expression IsNot Nothing Then
                fd.COUNTRYCODE = COUNTRYCODE.Get(context)
            End If

            If ISO3166.Expression IsNot Nothing Then
                fd.ISO3166 = ISO3166.Get(context)
            End If

        End Sub

        ''' <summary>
        ''' Ignores context and hands provider and recordId straight to the client's LoadData,
        ''' returning its CountryEditForm4Data unchanged. The name is written from Global because,
        ''' inside this class, a bare CountryEditForm4 would resolve to this activity rather than to
        ''' the client class of the same name.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As WebAPI.DorveTecWebServiceProvider, recordId As String) As CountryEditForm4Data

            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Country.CountryEditForm4.LoadData(provider, recordId)

        End Function

        ''' <summary>
        ''' The spec name, description and record type are constant strings that identify this form
        ''' in the catalog; every call returns the same value.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Country Edit Form 4"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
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
