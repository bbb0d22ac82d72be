' Wraps the alternate lookup ID edit form as save, load and assign-values workflow activities over
' AlternateLookupIDEditFormData. The load activity fetches form data by record ID through the web
' API client's shared LoadData. The assign-values activity lets a workflow overwrite the lookup ID
' type code and the lookup ID value. All three activities report the same fixed catalog strings.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.AlternateLookupID

Namespace EditForms.AlternateLookupID

    ''' <summary>
    ''' Adds no arguments of its own. Apart from the catalog strings, its behavior is entirely that
    ''' of EditFormSave.
    ''' </summary>
    <Designer(GetType(EditFormSaveDesigner))>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "AlternateLookupIDEditForm (Save)")>
    Public NotInheritable Class AlternateLookupIDEditFormSave
        Inherits EditFormSave(Of AlternateLookupIDEditFormData)


        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Alternate Lookup ID Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to edit a constituent's alternate lookup ID."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Alternate Lookup ID"
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Fetches the form data for a record ID without changing any field.
    ''' </summary>
    <Designer(GetType(EditFormLoadDesigner))>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "AlternateLookupIDEditForm (Load)")>
    Public NotInheritable Class AlternateLookupIDEditFormLoad
        Inherits EditFormLoad(Of AlternateLookupIDEditFormData)

        Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As AlternateLookupIDEditFormData
            ' Names the web API client class by its full Global path and passes provider and
            ' recordId straight through. The workflow context is not used.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.AlternateLookupID.AlternateLookupIDEditForm.LoadData(provider, recordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Alternate Lookup ID Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to edit a constituent's alternate lookup ID."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Alternate Lookup ID"
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Has no load step, so it changes only form data supplied to it, such as the result of
    ''' AlternateLookupIDEditFormLoad.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "AlternateLookupIDEditForm (Assign Values)")>
    Public NotInheritable Class AlternateLookupIDEditFormAssignValues
        Inherits FormDataAssignValues(Of AlternateLookupIDEditFormData)

        ''' <summary>
        ''' The type code is a nullable Guid, so a bound expression yielding Nothing clears the type
        ''' on the form data.
        ''' </summary>
        Public Property ALTERNATELOOKUPIDTYPECODEID As InArgument(Of Guid?)
        Public Property ALTERNATELOOKUPID As InArgument(Of String)

        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As AlternateLookupIDEditFormData)
            ' Only bound arguments are copied. Binding ALTERNATELOOKUPID alone changes that string
            ' and keeps the existing type code, while binding neither leaves fd unchanged.
            If ALTERNATELOOKUPIDTYPECODEID.Expression IsNot Nothing Then
                fd.ALTERNATELOOKUPIDTYPECODEID = Me.ALTERNATELOOKUPIDTYPECODEID.Get(context)
            End If
            If ALTERNATELOOKUPID.Expression IsNot Nothing Then
                fd.ALTERNATELOOKUPID = Me.ALTERNATELOOKUPID.Get(context)
            End If
        End Sub

    End Class

End Namespace
