' Wraps the staff constituency edit data form as a workflow activity. ExecuteDataFormLoad fetches
' the existing form data for one record through the web service provider. AssignValuesToFormData
' then copies the DATEFROM and DATETO workflow arguments onto a form data object, but only for
' arguments a workflow author has bound, so unbound ones leave the object's current values
' untouched. The catalog spec properties give the fixed name, description and record type for this
' form, and the class attributes attach a toolbox icon and a designer.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.StaffDateRange
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "StaffConstituencyEditForm")> _
    <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <Designer(GetType(EditFormDesigner))> _
    Public NotInheritable Class StaffConstituencyEditForm
        Inherits EditForm(Of WebApiClient.EditForms.StaffDateRange.StaffConstituencyEditFormData)

        ''' <summary>
        ''' Assigns Values to Form Data
        ''' </summary>
        ''' <param name="context">The passed in CodeActivityContext</param>
        ''' <param name="fd">The instance of Object to add values to</param>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As WebApiClient.EditForms.StaffDateRange.StaffConstituencyEditFormData)

            ' An unbound InArgument has no Expression, so this check stops an unset start date
            ' from overwriting fd.DATEFROM. Because the type is Nullable(Of Date), a bound
            ' expression that evaluates to Nothing still clears the field.
            If Not DATEFROM.Expression Is Nothing Then
                fd.DATEFROM = DATEFROM.Get(context)
            End If

            ' The end date follows the same rule. When DATETO is bound, fd.DATETO takes the
            ' evaluated value, including Nothing. When it is unbound, fd.DATETO keeps its prior
            ' value.
            If Not DATETO.Expression Is Nothing Then
                fd.DATETO = DATETO.Get(context)
            End If

        End Sub

        ''' <summary>
        ''' Executes data form Load to form data
        ''' </summary>
        ''' <param name="context">The passed in CodeActivityContext</param>
        ''' <param name="provider">The passed in DorveTecWebServiceProvider</param>
        ''' <returns>The instance of Type T</returns>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As WebApiClient.EditForms.StaffDateRange.StaffConstituencyEditFormData
            ' recordId is passed through to LoadData, so the data returned belongs to that one
            ' record; context is not used in the load.
            Dim fd As WebApiClient.EditForms.StaffDateRange.StaffConstituencyEditFormData = WebApiClient.EditForms.StaffDateRange.StaffConstituencyEditForm.LoadData(provider, recordId)
            Return fd
        End Function

        Public Property DATEFROM As InArgument(Of Nullable(Of Date))
        Public Property DATETO As InArgument(Of Nullable(Of Date))

#Region " Catalog Spec Info "
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Staff Constituency Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This dataform template is used to edit a staff constituency of a constituent."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Staff Date Range"
            End Get
        End Property

#End Region

    End Class
End Namespace
