' Wraps the correspondence preprocess edit form as a workflow activity. Its load override fetches
' the form data for a record through the web API client. AssignValuesToFormData then copies onto
' that data only the input arguments that carry an expression. The catalog strings at the end name
' the spec, and its record type is the same as the Form2 load and save activities in the following
' files.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Activities
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI


Namespace EditForms.CorrespondenceProcess
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CorrespondencePreprocessEditForm")>
    <Designer(GetType(EditFormDesigner))>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class CorrespondencePreprocessEditForm


        Inherits EditForm(Of CorrespondencePreprocessEditFormData)

        ''' <summary>
        ''' Each input argument maps one to one onto the form-data field of the same name. Value
        ''' types are nullable so that a bound expression can deliberately pass Nothing through.
        ''' </summary>
        Public Property IDSETREGISTERID As InArgument(Of Guid?)
        ''' <summary>
        ''' LETTERFILECHANGED and LETTERFILE are copied independently of each other. Binding one
        ''' does not set or check the other, and the same holds for the LABELFILE pair.
        ''' </summary>
        Public Property LETTERFILECHANGED As InArgument(Of Boolean?)
        Public Property LETTERFILE As InArgument(Of Byte())
        Public Property LETTERFILENAME As InArgument(Of String)
        Public Property LABELFILECHANGED As InArgument(Of Boolean?)
        Public Property LABELFILE As InArgument(Of Byte())
        Public Property LABELFILENAME As InArgument(Of String)
        Public Property QUERYVIEWID As InArgument(Of Guid?)
        Public Property UPDATECONSTITUENTRECORD As InArgument(Of Boolean?)
        Public Property CORRESPONDENCECODEID As InArgument(Of Guid?)
        Public Property COMMENTS As InArgument(Of String)
        Public Property CREATEOUTPUTIDSET As InArgument(Of Boolean?)
        Public Property OUTPUTIDSETNAME As InArgument(Of String)
        Public Property OVERWRITEOUTPUTIDSET As InArgument(Of Boolean?)

        ''' <summary>
        ''' Each field is overwritten only when its argument has an Expression, so an unbound
        ''' argument leaves the value fd already holds untouched. For example, binding only COMMENTS
        ''' changes COMMENTS and keeps the other thirteen fields as they were. A bound expression
        ''' that evaluates to Nothing does overwrite the field with Nothing.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As CorrespondencePreprocessEditFormData)

            If (IDSETREGISTERID.Expression IsNot Nothing) Then fd.IDSETREGISTERID = Me.IDSETREGISTERID.Get(context)
            If (LETTERFILECHANGED.Expression IsNot Nothing) Then fd.LETTERFILECHANGED = Me.LETTERFILECHANGED.Get(context)
            If (LETTERFILE.Expression IsNot Nothing) Then fd.LETTERFILE = Me.LETTERFILE.Get(context)
            If (LETTERFILENAME.Expression IsNot Nothing) Then fd.LETTERFILENAME = Me.LETTERFILENAME.Get(context)
            If (LABELFILECHANGED.Expression IsNot Nothing) Then fd.LABELFILECHANGED = Me.LABELFILECHANGED.Get(context)
            If (LABELFILE.Expression IsNot Nothing) Then fd.LABELFILE = Me.LABELFILE.Get(context)
            If (LABELFILENAME.Expression IsNot Nothing) Then fd.LABELFILENAME = Me.LABELFILENAME.Get(context)
            If (QUERYVIEWID.Expression IsNot Nothing) Then fd.QUERYVIEWID = Me.QUERYVIEWID.Get(context)
            If (UPDATECONSTITUENTRECORD.Expression IsNot Nothing) Then fd.UPDATECONSTITUENTRECORD = Me.UPDATECONSTITUENTRECORD.Get(context)
            If (CORRESPONDENCECODEID.Expression IsNot Nothing) Then fd.CORRESPONDENCECODEID = Me.CORRESPONDENCECODEID.Get(context)
            If (COMMENTS.Expression IsNot Nothing) Then fd.COMMENTS = Me.COMMENTS.Get(context)
            If (CREATEOUTPUTIDSET.Expression IsNot Nothing) Then fd.CREATEOUTPUTIDSET = Me.CREATEOUTPUTIDSET.Get(context)
            If (OUTPUTIDSETNAME.Expression IsNot Nothing) Then fd.OUTPUTIDSETNAME = Me.OUTPUTIDSETNAME.Get(context)
            If (OVERWRITEOUTPUTIDSET.Expression IsNot Nothing) Then fd.OVERWRITEOUTPUTIDSET = Me.OVERWRITEOUTPUTIDSET.Get(context)

        End Sub


        ''' <summary>
        ''' Delegates to LoadData on the client-side form class, passing the provider and record ID
        ''' straight through and returning its result unchanged.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As CorrespondencePreprocessEditFormData
            ' The Global-qualified path is needed because the client form class has the same
            ' simple name as this activity class, which would otherwise resolve first.
            Dim res = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess.CorrespondencePreprocessEditForm.LoadData(provider, recordId)
            Return res
        End Function

        ''' <summary>
        ''' Catalog name, description and record type identify which spec this activity stands for.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Correspondence Preprocess Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This form is for editing a correspondence process parameter set immediately before the process is started."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                ' The record type string is identical in the Form2 load and save activities, so
                ' all three activities report the same record type.
                Return "Correspondence Process"
            End Get
        End Property

    End Class
End Namespace
