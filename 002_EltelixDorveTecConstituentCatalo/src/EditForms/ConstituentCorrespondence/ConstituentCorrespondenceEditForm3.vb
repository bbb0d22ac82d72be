' Wraps the constituent correspondence edit form as a workflow activity with three inputs.
' ExecuteDataFormLoad fetches the record's current form data from the web API client, using the
' provider and the record id. AssignValuesToFormData writes onto that data object only the inputs
' that a workflow author has bound. Unbound fields therefore keep their loaded values. The three
' catalog properties return fixed text for the form's name, its description and its record type.
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.ComponentModel
Imports System.Activities

Namespace EditForms.ConstituentCorrespondence

    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
     "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
     "ConstituentCorrespondenceEditForm3")> _
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <Designer(GetType(EditFormDesigner))> _
    Public NotInheritable Class ConstituentCorrespondenceEditForm3
        Inherits EditForm(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentCorrespondence.ConstituentCorrespondenceEditForm3Data)

        Public Property CORRESPONDENCECODEID As InArgument(Of Nullable(Of Guid))

        Public Property DATESENT As InArgument(Of Nullable(Of DateTime))

        Public Property COMMENTS As InArgument(Of String)

        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentCorrespondence.ConstituentCorrespondenceEditForm3Data)

            ' A field is written only when its argument has an expression bound. A bound
            ' expression that evaluates to Nothing still writes Nothing and clears the field. For
            ' example, binding only DATESENT changes that one field, and CORRESPONDENCECODEID and
            ' COMMENTS keep what fd already held.
            If Me.CORRESPONDENCECODEID.Expression IsNot Nothing Then fd.CORRESPONDENCECODEID = Me.CORRESPONDENCECODEID.Get(context)
            If Me.DATESENT.Expression IsNot Nothing Then fd.DATESENT = Me.DATESENT.Get(context)
            If Me.COMMENTS.Expression IsNot Nothing Then fd.COMMENTS = Me.COMMENTS.Get(context)

        End Sub

        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentCorrespondence.ConstituentCorrespondenceEditForm3Data

            ' Passes provider and recordId unchanged to the shared LoadData of the client class
            ' with the same name, and returns its result as is.
            Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentCorrespondence.ConstituentCorrespondenceEditForm3.LoadData(provider, recordId)

        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituent Correspondence Edit Form 3"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This form is for editing constituent correspondence."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent Correspondence"
            End Get
        End Property

    End Class

End Namespace
