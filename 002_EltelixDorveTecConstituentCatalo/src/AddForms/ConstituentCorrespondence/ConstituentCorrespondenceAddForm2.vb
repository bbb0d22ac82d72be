' Defines the same combined load-and-assign activity for the second correspondence add form,
' working on ConstituentCorrespondenceAddForm2Data. Loading goes through the web API client's
' ConstituentCorrespondenceAddForm2.LoadData. Assigning copies each bound argument onto the data
' object and leaves unbound fields as they were. The catalog spec strings match those of the Load
' and Save activities for form 2. The description is also the same as the first correspondence
' form's; only the name differs.
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentCorrespondence
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.ConstituentCorrespondence

<System.ComponentModel.Designer(GetType(AddFormDesigner))> _
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentCorrespondenceAddForm2")> _
Public NotInheritable Class ConstituentCorrespondenceAddForm2
    Inherits AddForm(Of ConstituentCorrespondenceAddForm2Data)

    Public Property CORRESPONDENCECODEID As InArgument(Of Guid?)

    Public Property DATESENT As InArgument(Of DateTime?)

    Public Property COMMENTS As InArgument(Of String)


    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ConstituentCorrespondenceAddForm2Data)
        ' The Expression test separates "not bound" from "bound to Nothing". The first leaves the
        ' loaded value in place, and the second writes Nothing into the field.
        If Me.CORRESPONDENCECODEID.Expression IsNot Nothing Then
            fd.CORRESPONDENCECODEID = Me.CORRESPONDENCECODEID.Get(context)
        End If

        If Me.DATESENT.Expression IsNot Nothing Then
            fd.DATESENT = Me.DATESENT.Get(context)
        End If

        If Me.COMMENTS.Expression IsNot Nothing Then
            fd.COMMENTS = Me.COMMENTS.Get(context)
        End If

    End Sub

    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As ConstituentCorrespondenceAddForm2Data
        ' Only provider and contextRecordId are passed on. Without Global, the name would bind to
        ' this project's AddForms namespace and activity class of the same name.
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.ConstituentCorrespondence.ConstituentCorrespondenceAddForm2.LoadData(provider, contextRecordId)
    End Function

    ''' <summary>
    ''' The name of the data form template.
    ''' </summary>
    ''' <value>The name for the data form template.</value>
    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            ' Keep this name identical to the one in the form 2 Load and Save activities so all
            ' three describe one template.
            Return "Constituent Correspondence Add Form 2"
        End Get
    End Property

    ''' <summary>
    ''' The data form template description, used to describe the data form template.
    ''' </summary>
    ''' <value>The description for the data form template.</value>
    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This dataform template is used to add correspondence record for a constituent."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Constituent Correspondence"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Constituent"
        End Get
    End Property

End Class

End Namespace
