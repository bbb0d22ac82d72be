' Wraps the correspondence code edit form as four workflow activities for the designer toolbox:
' one that saves, one that loads, one that copies workflow arguments onto the form data, and one
' that both loads and copies. The load paths pass the provider and record id to the client-side
' CorrespondenceCodeEditForm3.LoadData and return its result untouched. The assign paths write
' NAME, DESCRIPTION, CATEGORYCODEID and SITEID onto the form data object, but only for arguments
' that have an expression bound. All four classes return identical catalog spec name, description
' and record type strings.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceCode

Namespace EditForms.CorrespondenceCode

    ''' <summary>
    ''' Save step: all save behaviour comes from the EditFormSave base class; this class only fixes
    ''' the data type to CorrespondenceCodeEditForm3Data and supplies the spec strings.
    ''' </summary>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CorrespondenceCodeEditForm3 (Save)")> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.ComponentModel.DesignerAttribute(GetType(EditFormSaveDesigner))> _
    Public NotInheritable Class CorrespondenceCodeEditForm3Save
        Inherits EditFormSave(Of CorrespondenceCodeEditForm3Data)

        ''' <summary>
        ''' These three strings are repeated verbatim in every class in this file, so editing one
        ''' without the others leaves activities for the same form reporting different spec details.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Correspondence Code Edit Form 3"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This form is for editing a correspondence code."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Correspondence Code"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Load step: overrides only the data fetch, so the EditFormLoad base class decides when it
    ''' runs and what happens to the returned form data.
    ''' </summary>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "CorrespondenceCodeEditForm3 (Load)")> _
    <System.ComponentModel.DesignerAttribute(GetType(EditFormLoadDesigner))> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
    Public NotInheritable Class CorrespondenceCodeEditForm3Load
        Inherits EditFormLoad(Of CorrespondenceCodeEditForm3Data)

        ''' <summary>
        ''' Loads the data.  If the data is being loaded as part of a save operation immediately after the record has been initially saved, the record id is passed along.
        ''' </summary>
        ''' <param name="provider">The web service provider.</param>
        ''' <param name="recordId">The record id of the record being created.</param>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As CorrespondenceCodeEditForm3Data
            Dim instance As CorrespondenceCodeEditForm3Data
            ' The full name is needed because this namespace also declares an activity class named
            ' CorrespondenceCodeEditForm3, which would take precedence over the imported client
            ' type. The result is returned as is, so a Nothing result or an exception from
            ' LoadData reaches the caller unchanged.
            instance = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceCode.CorrespondenceCodeEditForm3.LoadData(provider, recordId)
            Return instance
        End Function


        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Correspondence Code Edit Form 3"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This form is for editing a correspondence code."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Correspondence Code"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Assign step: each InArgument mirrors one field of the form data, and a workflow binds only
    ''' the ones it wants to change.
    ''' </summary>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "CorrespondenceCodeEditForm3 (Assign Values)")> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class CorrespondenceCodeEditForm3AssignValues
        Inherits FormDataAssignValues(Of CorrespondenceCodeEditForm3Data)

        ''' <summary>
        ''' A required value.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
        Public Property NAME As InArgument(Of String)

        ''' <summary>
        ''' An optional value.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
        Public Property DESCRIPTION As InArgument(Of String)

        ''' <summary>
        ''' A value with a parent entity.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
        Public Property CATEGORYCODEID As InArgument(Of System.Nullable(Of Guid))

        ''' <summary>
        ''' An optional value.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
        Public Property SITEID As InArgument(Of System.Nullable(Of Guid))

        ''' <summary>
        ''' Changes fd in place and returns nothing, so the caller sees the new values through the
        ''' same fd object it passed in.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As CorrespondenceCodeEditForm3Data)

            ' Expression is Nothing when no expression was bound to the argument, so an unbound
            ' NAME leaves fd.NAME as it was. For example, binding only NAME to "Mailing" sets NAME
            ' and keeps the existing DESCRIPTION, CATEGORYCODEID and SITEID. NAME is documented as
            ' required, but nothing here checks that it is bound or non-empty.
            If (NAME.Expression IsNot Nothing) Then fd.NAME = NAME.Get(context)

            If (DESCRIPTION.Expression IsNot Nothing) Then fd.DESCRIPTION = DESCRIPTION.Get(context)

            ' When the argument is bound, its value replaces the field even if that value is
            ' Nothing, so an expression that yields Nothing clears CATEGORYCODEID rather than
            ' leaving it alone.
            If (CATEGORYCODEID.Expression IsNot Nothing) Then fd.CATEGORYCODEID = CATEGORYCODEID.Get(context)

            If (SITEID.Expression IsNot Nothing) Then fd.SITEID = SITEID.Get(context)

        End Sub
    End Class

    ''' <summary>
    ''' Combined activity: it takes the same four arguments, follows the same assignment rules as
    ''' the assign step and makes the same load call, all in one toolbox item.
    ''' </summary>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CorrespondenceCodeEditForm3")> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <System.ComponentModel.DesignerAttribute(GetType(EditFormDesigner))> _
    Public NotInheritable Class CorrespondenceCodeEditForm3
        Inherits EditForm(Of CorrespondenceCodeEditForm3Data)

        ''' <summary>
        ''' A required value.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
        Public Property NAME As InArgument(Of String)

        ''' <summary>
        ''' An optional value.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
        Public Property DESCRIPTION As InArgument(Of String)

        ''' <summary>
        ''' A value with a parent entity.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
        Public Property CATEGORYCODEID As InArgument(Of System.Nullable(Of Guid))

        ''' <summary>
        ''' An optional value.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
        Public Property SITEID As InArgument(Of System.Nullable(Of Guid))


        ''' <summary>
        ''' Assigns the values to form data.
        ''' </summary>
        ''' <param name="fd">The form data object.</param>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As CorrespondenceCodeEditForm3Data)

            ' Same rule as the assign step: only arguments with a bound expression overwrite fd,
            ' and each unbound argument leaves its field's prior value in place.
            If (NAME.Expression IsNot Nothing) Then fd.NAME = NAME.Get(context)

            If (DESCRIPTION.Expression IsNot Nothing) Then fd.DESCRIPTION = DESCRIPTION.Get(context)

            If (CATEGORYCODEID.Expression IsNot Nothing) Then fd.CATEGORYCODEID = CATEGORYCODEID.Get(context)

            If (SITEID.Expression IsNot Nothing) Then fd.SITEID = SITEID.Get(context)

        End Sub


        ''' <summary>
        ''' Loads the data.  If the data is being loaded as part of a save operation immediately after the record has been initially saved, the record id is passed along.
        ''' </summary>
        ''' <param name="provider">The web service provider.</param>
        ''' <param name="recordId">The record id of the record being created.</param>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As CorrespondenceCodeEditForm3Data
            Dim instance As CorrespondenceCodeEditForm3Data
            ' The qualification matters most here, because the enclosing class is itself named
            ' CorrespondenceCodeEditForm3. An unqualified call would resolve to this activity
            ' class rather than to the client type.
            instance = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceCode.CorrespondenceCodeEditForm3.LoadData(provider, recordId)
            Return instance
        End Function


        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Correspondence Code Edit Form 3"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This form is for editing a correspondence code."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Correspondence Code"
            End Get
        End Property
    End Class

End Namespace
