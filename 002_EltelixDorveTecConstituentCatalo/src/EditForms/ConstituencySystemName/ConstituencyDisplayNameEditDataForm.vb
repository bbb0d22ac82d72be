' Wraps the edit form that changes a constituency's display name as three workflow activities
' built on one form data type. The full activity loads the record through the web API client and
' then copies the bound DISPLAYNAME argument onto it. The Load activity only fetches the record.
' The Assign Values activity only copies the argument onto form data it is given. The copying
' methods match each other, as do the loading methods, so a change to one should be made to its
' twin as well.
#Region " Imports "

Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituencySystemName
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI

#End Region

Namespace EditForms.ConstituencySystemName

#Region " ConstituencyDisplayNameEditDataForm "

    ''' <summary>
    ''' The two overrides in this sealed activity give its EditForm base the loading step and the
    ''' step that applies argument values.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituencyDisplayNameEditDataForm")>
    <Designer(GetType(EditFormDesigner))>
    Public NotInheritable Class ConstituencyDisplayNameEditDataForm
        Inherits EditForm(Of ConstituencyDisplayNameEditDataFormData)
#Region "Bound arguments"

        Public Property DISPLAYNAME() As InArgument(Of String)

#End Region

        ''' <summary>
        ''' A bound argument that evaluates to Nothing still writes Nothing. For example, binding
        ''' DISPLAYNAME to Nothing clears the loaded name, while leaving it unbound keeps that name.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ConstituencyDisplayNameEditDataFormData)
            If Me.DISPLAYNAME.Expression IsNot Nothing Then
                fd.DISPLAYNAME = Me.DISPLAYNAME.Get(context)
            End If
        End Sub

        ''' <summary>
        ''' This passes the provider and record id to the client's shared LoadData. The Global path
        ''' is needed because inside this class the bare name would resolve to this activity class,
        ''' not to the client class of the same name.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituencyDisplayNameEditDataFormData
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituencySystemName.ConstituencyDisplayNameEditDataForm.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' The three catalog spec strings appear word for word in the Load class below. Edit them
        ''' together so both activities describe the same form.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituency Display Name Edit Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This dataform is used to edit the display name of a system or user-defined constituency."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituency System Name"
            End Get
        End Property
    End Class

#End Region

#Region " ConstituencyDisplayNameEditDataFormAssignValues "

    ''' <summary>
    ''' This activity has no loading override. It only writes the bound argument onto form data that
    ''' its base supplies, and it skips the argument when unbound, as the full activity does.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ConstituencyDisplayNameEditDataForm (Assign Values)")>
    Public NotInheritable Class ConstituencyDisplayNameEditDataFormAssignValues
        Inherits FormDataAssignValues(Of ConstituencyDisplayNameEditDataFormData)
#Region "Bound arguments"

        Public Property DISPLAYNAME() As InArgument(Of String)

#End Region

        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ConstituencyDisplayNameEditDataFormData)
            If Me.DISPLAYNAME.Expression IsNot Nothing Then
                fd.DISPLAYNAME = Me.DISPLAYNAME.Get(context)
            End If
        End Sub
    End Class

#End Region

#Region " ConstituencyDisplayNameEditDataFormLoad"

    ''' <summary>
    ''' This activity declares no bound arguments, so the record returned by LoadData reaches the
    ''' workflow unchanged.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.4.02.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituencyDisplayNameEditDataForm (Load)")>
    <Designer(GetType(EditFormLoadDesigner))>
    Public NotInheritable Class ConstituencyDisplayNameEditDataFormLoad
        Inherits EditFormLoad(Of ConstituencyDisplayNameEditDataFormData)

        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ConstituencyDisplayNameEditDataFormData
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituencySystemName.ConstituencyDisplayNameEditDataForm.LoadData(provider, recordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Constituency Display Name Edit Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This dataform is used to edit the display name of a system or user-defined constituency."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituency System Name"
            End Get
        End Property
    End Class

#End Region

End Namespace
