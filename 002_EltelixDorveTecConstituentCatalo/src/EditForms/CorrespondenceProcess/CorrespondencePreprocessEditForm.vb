' Exposes the correspondence preprocess edit form, which holds a correspondence process's
' parameter set, as three workflow activities: save, load and assign values. Load passes the
' provider and record id to the client-side CorrespondencePreprocessEditForm.LoadData and returns
' what it gets. The assign step copies up to fourteen arguments onto the form data object: the
' letter and label files, the ID set and query view, a constituent-update flag, the correspondence
' code, comments and the output ID set options. Each argument is copied only when an expression is
' bound to it, so a workflow changes just the fields it names. The save and load classes report
' identical catalog spec strings.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess

Namespace EditForms.CorrespondenceProcess

    ''' <summary>
    ''' Save step: all save behaviour comes from EditFormSave; this class fixes the data type to
    ''' CorrespondencePreprocessEditFormData and supplies the spec strings.
    ''' </summary>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CorrespondencePreprocessEditForm (Save)")> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.ComponentModel.DesignerAttribute(GetType(EditFormSaveDesigner))> _
    Public NotInheritable Class CorrespondencePreprocessEditFormSave
        Inherits EditFormSave(Of CorrespondencePreprocessEditFormData)

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Correspondence Preprocess Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                ' This matches the description returned by the load class; change both together so
                ' the two activities keep reporting the same spec.
                Return "This form is for editing a correspondence process parameter set immediately before the process is started."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Correspondence Process"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Load step: overrides only the fetch, so when it runs and how the returned data is used are
    ''' decided by the EditFormLoad base class.
    ''' </summary>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "CorrespondencePreprocessEditForm (Load)")> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
    <System.ComponentModel.DesignerAttribute(GetType(EditFormLoadDesigner))> _
    Public NotInheritable Class CorrespondencePreprocessEditFormLoad
        Inherits EditFormLoad(Of CorrespondencePreprocessEditFormData)

        ''' <summary>
        ''' Loads the data.  If the data is being loaded as part of a save operation immediately after the record has been initially saved, the record id is passed along.
        ''' </summary>
        ''' <param name="provider">The web service provider.</param>
        ''' <param name="recordId">The record id of the record being created.</param>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As CorrespondencePreprocessEditFormData
            Dim instance As CorrespondencePreprocessEditFormData
            ' Global. makes the lookup start at the root namespace, so no nested namespace or type
            ' inside EditForms.CorrespondenceProcess can capture the name. LoadData's result, or
            ' any exception it throws, passes through unchanged.
            instance = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess.CorrespondencePreprocessEditForm.LoadData(provider, recordId)
            Return instance
        End Function


        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Correspondence Preprocess Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This form is for editing a correspondence process parameter set immediately before the process is started."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Correspondence Process"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Assign step: every property mirrors one field of CorrespondencePreprocessEditFormData. Every
    ''' property is optional to bind, including CORRESPONDENCECODEID, whose summary calls it
    ''' required.
    ''' </summary>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "CorrespondencePreprocessEditForm (Assign Values)")> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class CorrespondencePreprocessEditFormAssignValues
        Inherits FormDataAssignValues(Of CorrespondencePreprocessEditFormData)

        ''' <summary>
        ''' An optional value.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
        Public Property IDSETREGISTERID As InArgument(Of System.Nullable(Of Guid))

        ''' <summary>
        ''' An optional value.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
        Public Property LETTERFILECHANGED As InArgument(Of System.Nullable(Of Boolean))

        ''' <summary>
        ''' An optional value.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
        Public Property LETTERFILE As InArgument(Of Byte())

        ''' <summary>
        ''' An optional value.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
        Public Property LETTERFILENAME As InArgument(Of String)

        ''' <summary>
        ''' An optional value.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
        Public Property LABELFILECHANGED As InArgument(Of System.Nullable(Of Boolean))

        ''' <summary>
        ''' An optional value.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
        Public Property LABELFILE As InArgument(Of Byte())

        ''' <summary>
        ''' An optional value.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
        Public Property LABELFILENAME As InArgument(Of String)

        ''' <summary>
        ''' An optional value.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
        Public Property QUERYVIEWID As InArgument(Of System.Nullable(Of Guid))

        ''' <summary>
        ''' An optional value.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
        Public Property UPDATECONSTITUENTRECORD As InArgument(Of System.Nullable(Of Boolean))

        ''' <summary>
        ''' A required value.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
        Public Property CORRESPONDENCECODEID As InArgument(Of System.Nullable(Of Guid))

        ''' <summary>
        ''' An optional value.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
        Public Property COMMENTS As InArgument(Of String)

        ''' <summary>
        ''' An optional value.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
        Public Property CREATEOUTPUTIDSET As InArgument(Of System.Nullable(Of Boolean))

        ''' <summary>
        ''' An optional value.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
        Public Property OUTPUTIDSETNAME As InArgument(Of String)

        ''' <summary>
        ''' An optional value.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
        Public Property OVERWRITEOUTPUTIDSET As InArgument(Of System.Nullable(Of Boolean))

        ''' <summary>
        ''' Copies each bound argument onto fd in place, in declaration order. Unbound arguments are
        ''' skipped without touching their fields, but a bound expression that yields Nothing still
        ''' overwrites its field with Nothing.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As CorrespondencePreprocessEditFormData)

            If (IDSETREGISTERID.Expression IsNot Nothing) Then fd.IDSETREGISTERID = IDSETREGISTERID.Get(context)

            ' The changed flag, the file bytes and the file name are copied independently, so
            ' binding LETTERFILE alone leaves LETTERFILECHANGED and LETTERFILENAME at whatever fd
            ' held. Nothing here keeps the three consistent.
            If (LETTERFILECHANGED.Expression IsNot Nothing) Then fd.LETTERFILECHANGED = LETTERFILECHANGED.Get(context)

            If (LETTERFILE.Expression IsNot Nothing) Then fd.LETTERFILE = LETTERFILE.Get(context)

            If (LETTERFILENAME.Expression IsNot Nothing) Then fd.LETTERFILENAME = LETTERFILENAME.Get(context)

            ' The label file fields are copied independently in the same way as the letter file
            ' fields above.
            If (LABELFILECHANGED.Expression IsNot Nothing) Then fd.LABELFILECHANGED = LABELFILECHANGED.Get(context)

            If (LABELFILE.Expression IsNot Nothing) Then fd.LABELFILE = LABELFILE.Get(context)

            If (LABELFILENAME.Expression IsNot Nothing) Then fd.LABELFILENAME = LABELFILENAME.Get(context)

            ' For example, binding only QUERYVIEWID and COMMENTS changes exactly those two fields
            ' and leaves IDSETREGISTERID, both file groups and the output ID set options
            ' untouched.
            If (QUERYVIEWID.Expression IsNot Nothing) Then fd.QUERYVIEWID = QUERYVIEWID.Get(context)

            If (UPDATECONSTITUENTRECORD.Expression IsNot Nothing) Then fd.UPDATECONSTITUENTRECORD = UPDATECONSTITUENTRECORD.Get(context)

            ' Despite its summary, nothing here checks that CORRESPONDENCECODEID is bound or
            ' non-Nothing; if it is unbound, fd keeps its existing value.
            If (CORRESPONDENCECODEID.Expression IsNot Nothing) Then fd.CORRESPONDENCECODEID = CORRESPONDENCECODEID.Get(context)

            If (COMMENTS.Expression IsNot Nothing) Then fd.COMMENTS = COMMENTS.Get(context)

            ' CREATEOUTPUTIDSET, OUTPUTIDSETNAME and OVERWRITEOUTPUTIDSET are also assigned
            ' independently, so a name can be set without the create flag, and the create flag
            ' without a name.
            If (CREATEOUTPUTIDSET.Expression IsNot Nothing) Then fd.CREATEOUTPUTIDSET = CREATEOUTPUTIDSET.Get(context)

            If (OUTPUTIDSETNAME.Expression IsNot Nothing) Then fd.OUTPUTIDSETNAME = OUTPUTIDSETNAME.Get(context)

            If (OVERWRITEOUTPUTIDSET.Expression IsNot Nothing) Then fd.OVERWRITEOUTPUTIDSET = OVERWRITEOUTPUTIDSET.Get(context)

        End Sub
    End Class

End Namespace
