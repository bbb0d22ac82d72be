' Defines two workflow activities over the same ImportProcessEditForm3Data record. The edit-form
' activity loads a record through the web service client and patches it with workflow arguments.
' The standalone assign activity only patches a form data instance it is given. Both declare the
' same eighteen InArgument properties and copy them with one rule: a field is overwritten only
' when its argument has an expression bound, so unbound arguments leave existing values alone. The
' two property lists and both copy methods must be changed together when the data type gains or
' loses fields.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.WebApi
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports ASM = Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportProcess
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.ImportProcess

Namespace EditForms.ImportProcess

    ''' <summary>
    ''' The attribute strings name a png resource and the text shown for this activity, and
    ''' DesignerAttribute binds EditFormDesigner as its design-time surface.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ImportProcessEditForm3")> _
    <DesignerAttribute(GetType(EditFormDesigner))> _
    Public NotInheritable Class ImportProcessEditForm3
        Inherits EditForm(Of ImportProcessEditForm3Data)

        ''' <summary>
        ''' Each argument mirrors the same-named field of ImportProcessEditForm3Data; leaving one
        ''' unbound in the workflow means that field is not touched, not that it is cleared.
        ''' </summary>
        Public Property NAME As InArgument(Of String)
        Public Property DESCRIPTION As InArgument(Of String)
        Public Property IMPORTFILECLIENT As InArgument(Of String)
        Public Property FILENAME As InArgument(Of String)
        Public Property IMPORTFILESERVER As InArgument(Of String)
        Public Property ORIGINALFILENAME As InArgument(Of String)
        ''' <summary>
        ''' Because the Guid and Boolean arguments are nullable, a bound expression can write
        ''' Nothing. If BATCHTEMPLATEID is bound to an expression yielding Nothing,
        ''' fd.BATCHTEMPLATEID becomes Nothing, whereas leaving it unbound keeps whatever Guid fd
        ''' already had.
        ''' </summary>
        Public Property BATCHTEMPLATEID As InArgument(Of Guid?)
        Public Property DATEFORMAT As InArgument(Of String)
        Public Property FUZZYDATEFORMAT As InArgument(Of String)
        Public Property MONTHDAYFORMAT As InArgument(Of String)
        Public Property CODETABLEUSEID As InArgument(Of Boolean?)
        Public Property SIMPLEDATALISTUSEID As InArgument(Of Boolean?)
        Public Property USEDEFAULTVALUEWHENBLANK As InArgument(Of Boolean?)
        Public Property BATCHOWNERID As InArgument(Of Guid?)
        Public Property SEARCHLISTUSEQUICKFIND As InArgument(Of Boolean?)
        Public Property ADDNEWCODETABLEENTRIES As InArgument(Of Boolean?)
        Public Property TREATFIRSTROWASHEADER As InArgument(Of Boolean?)
        Public Property SITEID As InArgument(Of Guid?)


        ''' <summary>
        ''' Runs one guarded copy per argument. The Expression check comes before Get so that an
        ''' argument with nothing bound never contributes a value, which is what separates "not set"
        ''' from "set to Nothing". Example: with only NAME bound to an expression yielding "Q3
        ''' import", fd.NAME becomes "Q3 import" and the other seventeen fields stay as they were.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ImportProcessEditForm3Data)
            If (Me.NAME.Expression IsNot Nothing) Then fd.NAME = Me.NAME.Get(context)
            If (Me.DESCRIPTION.Expression IsNot Nothing) Then fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
            If (Me.IMPORTFILECLIENT.Expression IsNot Nothing) Then fd.IMPORTFILECLIENT = Me.IMPORTFILECLIENT.Get(context)
            If (Me.FILENAME.Expression IsNot Nothing) Then fd.FILENAME = Me.FILENAME.Get(context)
            If (Me.IMPORTFILESERVER.Expression IsNot Nothing) Then fd.IMPORTFILESERVER = Me.IMPORTFILESERVER.Get(context)
            If (Me.ORIGINALFILENAME.Expression IsNot Nothing) Then fd.ORIGINALFILENAME = Me.ORIGINALFILENAME.Get(context)
            If (Me.BATCHTEMPLATEID.Expression IsNot Nothing) Then fd.BATCHTEMPLATEID = Me.BATCHTEMPLATEID.Get(context)
            If (Me.DATEFORMAT.Expression IsNot Nothing) Then fd.DATEFORMAT = Me.DATEFORMAT.Get(context)
            If (Me.FUZZYDATEFORMAT.Expression IsNot Nothing) Then fd.FUZZYDATEFORMAT = Me.FUZZYDATEFORMAT.Get(context)
            If (Me.MONTHDAYFORMAT.Expression IsNot Nothing) Then fd.MONTHDAYFORMAT = Me.MONTHDAYFORMAT.Get(context)
            If (Me.CODETABLEUSEID.Expression IsNot Nothing) Then fd.CODETABLEUSEID = Me.CODETABLEUSEID.Get(context)
            If (Me.SIMPLEDATALISTUSEID.Expression IsNot Nothing) Then fd.SIMPLEDATALISTUSEID = Me.SIMPLEDATALISTUSEID.Get(context)
            If (Me.USEDEFAULTVALUEWHENBLANK.Expression IsNot Nothing) Then fd.USEDEFAULTVALUEWHENBLANK = Me.USEDEFAULTVALUEWHENBLANK.Get(context)
            If (Me.BATCHOWNERID.Expression IsNot Nothing) Then fd.BATCHOWNERID = Me.BATCHOWNERID.Get(context)
            If (Me.SEARCHLISTUSEQUICKFIND.Expression IsNot Nothing) Then fd.SEARCHLISTUSEQUICKFIND = Me.SEARCHLISTUSEQUICKFIND.Get(context)
            If (Me.ADDNEWCODETABLEENTRIES.Expression IsNot Nothing) Then fd.ADDNEWCODETABLEENTRIES = Me.ADDNEWCODETABLEENTRIES.Get(context)
            If (Me.TREATFIRSTROWASHEADER.Expression IsNot Nothing) Then fd.TREATFIRSTROWASHEADER = Me.TREATFIRSTROWASHEADER.Get(context)
            ' Each statement reads only its own argument and writes only its own field, so no
            ' statement depends on another having run first.
            If (Me.SITEID.Expression IsNot Nothing) Then fd.SITEID = Me.SITEID.Get(context)
        End Sub

        ''' <summary>
        ''' Returns whatever LoadData produces for recordId using the given provider; the context
        ''' parameter is not used here, so the load depends only on the provider and the record id.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As ImportProcessEditForm3Data
            ' The ASM alias is needed here because inside this class the bare name
            ' ImportProcessEditForm3 would resolve to this activity itself, not to the client type
            ' that owns LoadData.
            Return ASM.ImportProcessEditForm3.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' The three CatalogSpec properties return constant strings giving the spec's name, a
        ''' one-line description and the record type, and depend on nothing at run time.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Import Process Edit Form 3"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edits an import business process."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Import Process"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Shares the argument set and copy rule of ImportProcessEditForm3 but overrides no load step
    ''' or catalog properties, so in this code its only work is patching the form data instance
    ''' passed to AssignValuesToFormData.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "ImportProcessEditForm3 (Assign Values)")> _
    Public NotInheritable Class ImportProcessEditForm3AssignValues
        Inherits FormDataAssignValues(Of ImportProcessEditForm3Data)

        Public Property NAME As InArgument(Of String)
        Public Property DESCRIPTION As InArgument(Of String)
        Public Property IMPORTFILECLIENT As InArgument(Of String)
        Public Property FILENAME As InArgument(Of String)
        Public Property IMPORTFILESERVER As InArgument(Of String)
        Public Property ORIGINALFILENAME As InArgument(Of String)
        Public Property BATCHTEMPLATEID As InArgument(Of Guid?)
        Public Property DATEFORMAT As InArgument(Of String)
        Public Property FUZZYDATEFORMAT As InArgument(Of String)
        Public Property MONTHDAYFORMAT As InArgument(Of String)
        Public Property CODETABLEUSEID As InArgument(Of Boolean?)
        Public Property SIMPLEDATALISTUSEID As InArgument(Of Boolean?)
        Public Property USEDEFAULTVALUEWHENBLANK As InArgument(Of Boolean?)
        Public Property BATCHOWNERID As InArgument(Of Guid?)
        Public Property SEARCHLISTUSEQUICKFIND As InArgument(Of Boolean?)
        Public Property ADDNEWCODETABLEENTRIES As InArgument(Of Boolean?)
        Public Property TREATFIRSTROWASHEADER As InArgument(Of Boolean?)
        Public Property SITEID As InArgument(Of Guid?)


        ''' <summary>
        ''' Matches the edit-form activity's copy method line for line; a field added to only one of
        ''' the two would be ignored by the other activity.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ImportProcessEditForm3Data)
            If (Me.NAME.Expression IsNot Nothing) Then fd.NAME = Me.NAME.Get(context)
            If (Me.DESCRIPTION.Expression IsNot Nothing) Then fd.DESCRIPTION = Me.DESCRIPTION.Get(context)
            If (Me.IMPORTFILECLIENT.Expression IsNot Nothing) Then fd.IMPORTFILECLIENT = Me.IMPORTFILECLIENT.Get(context)
            If (Me.FILENAME.Expression IsNot Nothing) Then fd.FILENAME = Me.FILENAME.Get(context)
            If (Me.IMPORTFILESERVER.Expression IsNot Nothing) Then fd.IMPORTFILESERVER = Me.IMPORTFILESERVER.Get(context)
            If (Me.ORIGINALFILENAME.Expression IsNot Nothing) Then fd.ORIGINALFILENAME = Me.ORIGINALFILENAME.Get(context)
            If (Me.BATCHTEMPLATEID.Expression IsNot Nothing) Then fd.BATCHTEMPLATEID = Me.BATCHTEMPLATEID.Get(context)
            If (Me.DATEFORMAT.Expression IsNot Nothing) Then fd.DATEFORMAT = Me.DATEFORMAT.Get(context)
            If (Me.FUZZYDATEFORMAT.Expression IsNot Nothing) Then fd.FUZZYDATEFORMAT = Me.FUZZYDATEFORMAT.Get(context)
            If (Me.MONTHDAYFORMAT.Expression IsNot Nothing) Then fd.MONTHDAYFORMAT = Me.MONTHDAYFORMAT.Get(context)
            If (Me.CODETABLEUSEID.Expression IsNot Nothing) Then fd.CODETABLEUSEID = Me.CODETABLEUSEID.Get(context)
            If (Me.SIMPLEDATALISTUSEID.Expression IsNot Nothing) Then fd.SIMPLEDATALISTUSEID = Me.SIMPLEDATALISTUSEID.Get(context)
            If (Me.USEDEFAULTVALUEWHENBLANK.Expression IsNot Nothing) Then fd.USEDEFAULTVALUEWHENBLANK = Me.USEDEFAULTVALUEWHENBLANK.Get(context)
            If (Me.BATCHOWNERID.Expression IsNot Nothing) Then fd.BATCHOWNERID = Me.BATCHOWNERID.Get(context)
            If (Me.SEARCHLISTUSEQUICKFIND.Expression IsNot Nothing) Then fd.SEARCHLISTUSEQUICKFIND = Me.SEARCHLISTUSEQUICKFIND.Get(context)
            If (Me.ADDNEWCODETABLEENTRIES.Expression IsNot Nothing) Then fd.ADDNEWCODETABLEENTRIES = Me.ADDNEWCODETABLEENTRIES.Get(context)
            If (Me.TREATFIRSTROWASHEADER.Expression IsNot Nothing) Then fd.TREATFIRSTROWASHEADER = Me.TREATFIRSTROWASHEADER.Get(context)
            If (Me.SITEID.Expression IsNot Nothing) Then fd.SITEID = Me.SITEID.Get(context)
        End Sub
    End Class

End Namespace
