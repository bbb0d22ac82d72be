Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent
Imports System.Activities

Namespace EditForms.Constituent

''' <summary>
''' Save activity for the same catalog spec as the Load, Assign Values and combined edit-form
''' activities in this file. It overrides only the spec metadata; everything else comes from
''' EditFormSave.
''' </summary>
<Global.System.ComponentModel.Designer(GetType(EditFormSaveDesigner)), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
                "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
                "EducationIndividualBiographicalEditForm (Save)"), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class EducationIndividualBiographicalEditFormSave : Inherits EditFormSave(Of EducationIndividualBiographicalEditFormData)


    ''' <summary>
    ''' Returns the name of the catalog spec that the activity uses.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            ' This string is repeated in the Load activity and in the combined edit-form activity.
            ' Changing it here alone would make the Save activity name a different spec from them.
            Return "Education Individual Biographical Edit Form"
        End Get
    End Property

    ''' <summary>
    ''' Returns the description of the catalog spec that the activity uses.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This dataform template is used to edit biographical information for an individual."
        End Get
    End Property

    ''' <summary>
    ''' The record type is "Constituent" in all three spec-bearing activities; keep them in step.
    ''' </summary>
    Public Overrides Readonly Property CatalogSpecRecordType() As String
        Get
            Return "Constituent"
        End Get
    End Property

End Class

''' <summary>
''' Load activity: returns the current data for one record and assigns nothing.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
                "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", _
                "EducationIndividualBiographicalEditForm (Load)"), _
    Global.System.ComponentModel.Designer(GetType(EditFormLoadDesigner))> _
Public NotInheritable Class EducationIndividualBiographicalEditFormLoad : Inherits EditFormLoad(Of EducationIndividualBiographicalEditFormData)

    ''' <summary>
    ''' Called to load the data for a dataform
    ''' </summary>
    ''' <param name="context"></param>
    ''' <param name="provider"></param>
    ''' <param name="recordId"></param>
    ''' <returns>An instance of type EducationIndividualBiographicalEditFormData, populated with existing data</returns>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As EducationIndividualBiographicalEditFormData
        ' The name is fully qualified because an unqualified
        ' EducationIndividualBiographicalEditForm would resolve to the workflow activity class in
        ' this namespace, which wins over the imported WebApiClient namespace and has no LoadData.
        ' recordId is passed through unchanged.
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.EducationIndividualBiographicalEditForm.LoadData(provider, recordId)
    End Function

    ''' <summary>
    ''' Returns the name of the catalog spec that the activity uses.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            Return "Education Individual Biographical Edit Form"
        End Get
    End Property

    ''' <summary>
    ''' Returns the description of the catalog spec that the activity uses.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This dataform template is used to edit biographical information for an individual."
        End Get
    End Property

    Public Overrides Readonly Property CatalogSpecRecordType() As String
        Get
            Return "Constituent"
        End Get
    End Property

End Class

''' <summary>
''' Assign Values activity: writes argument values into the form data it is given, without loading
''' or saving. Fields whose arguments are left unbound keep their current values.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
                "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", _
                "EducationIndividualBiographicalEditForm (Assign Values)"), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class EducationIndividualBiographicalEditFormAssignValues : Inherits FormDataAssignValues(Of EducationIndividualBiographicalEditFormData)

    ''' <summary>
    ''' Provides access to the LASTNAME Argument and used to set values into the LASTNAME property of the FormData
    ''' </summary>    
    Public Property LASTNAME As InArgument(Of String)

    ''' <summary>
    ''' Provides access to the FIRSTNAME Argument and used to set values into the FIRSTNAME property of the FormData
    ''' </summary>    
    Public Property FIRSTNAME As InArgument(Of String)

    ''' <summary>
    ''' Provides access to the MIDDLENAME Argument and used to set values into the MIDDLENAME property of the FormData
    ''' </summary>    
    Public Property MIDDLENAME As InArgument(Of String)

    ''' <summary>
    ''' Provides access to the MAIDENNAME Argument and used to set values into the MAIDENNAME property of the FormData
    ''' </summary>    
    Public Property MAIDENNAME As InArgument(Of String)

    ''' <summary>
    ''' Provides access to the NICKNAME Argument and used to set values into the NICKNAME property of the FormData
    ''' </summary>    
    Public Property NICKNAME As InArgument(Of String)

    ''' <summary>
    ''' Provides access to the TITLECODEID Argument and used to set values into the TITLECODEID property of the FormData
    ''' </summary>    
    Public Property TITLECODEID As InArgument(Of Guid?)

    ''' <summary>
    ''' Provides access to the SUFFIXCODEID Argument and used to set values into the SUFFIXCODEID property of the FormData
    ''' </summary>    
    Public Property SUFFIXCODEID As InArgument(Of Guid?)

    ''' <summary>
    ''' Provides access to the GENDERCODE Argument and used to set values into the GENDERCODE property of the FormData
    ''' </summary>    
    Public Property GENDERCODE As InArgument(Of EducationIndividualBiographicalEditFormData.GENDERCODEVALUES)

    ''' <summary>
    ''' Provides access to the BIRTHDATE Argument and used to set values into the BIRTHDATE property of the FormData
    ''' </summary>    
    Public Property BIRTHDATE As InArgument(Of FuzzyDate)

    ''' <summary>
    ''' Provides access to the GIVESANONYMOUSLY Argument and used to set values into the GIVESANONYMOUSLY property of the FormData
    ''' </summary>    
    Public Property GIVESANONYMOUSLY As InArgument(Of Boolean?)

    ''' <summary>
    ''' Provides access to the PICTURE Argument and used to set values into the PICTURE property of the FormData
    ''' </summary>    
    Public Property PICTURE As InArgument(Of Byte())

    ''' <summary>
    ''' Provides access to the PICTURETHUMBNAIL Argument and used to set values into the PICTURETHUMBNAIL property of the FormData
    ''' </summary>    
    Public Property PICTURETHUMBNAIL As InArgument(Of Byte())

    ''' <summary>
    ''' Provides access to the PICTURECHANGED Argument and used to set values into the PICTURECHANGED property of the FormData
    ''' </summary>    
    Public Property PICTURECHANGED As InArgument(Of Boolean?)

    ''' <summary>
    ''' Provides access to the WEBADDRESS Argument and used to set values into the WEBADDRESS property of the FormData
    ''' </summary>    
    Public Property WEBADDRESS As InArgument(Of String)

    ''' <summary>
    ''' Provides access to the MARITALSTATUSCODEID Argument and used to set values into the MARITALSTATUSCODEID property of the FormData
    ''' </summary>    
    Public Property MARITALSTATUSCODEID As InArgument(Of Guid?)

    ''' <summary>
    ''' Provides access to the TITLE2CODEID Argument and used to set values into the TITLE2CODEID property of the FormData
    ''' </summary>    
    Public Property TITLE2CODEID As InArgument(Of Guid?)

    ''' <summary>
    ''' Provides access to the SUFFIX2CODEID Argument and used to set values into the SUFFIX2CODEID property of the FormData
    ''' </summary>    
    Public Property SUFFIX2CODEID As InArgument(Of Guid?)

    ''' <summary>
    ''' Called to assign (set) values into the FormData
    ''' </summary>
    ''' <param name="context"></param>
    ''' <param name="fd"></param>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As EducationIndividualBiographicalEditFormData)

        ' Each field is written only when its argument is bound to an expression. An unbound
        ' argument leaves the field as it was. An argument bound to an expression that evaluates
        ' to Nothing clears the field; these are two different outcomes.
        If LASTNAME.Expression IsNot Nothing Then
            fd.LASTNAME = LASTNAME.Get(context)
        End If

        If FIRSTNAME.Expression IsNot Nothing Then
            fd.FIRSTNAME = FIRSTNAME.Get(context)
        End If

        If MIDDLENAME.Expression IsNot Nothing Then
            fd.MIDDLENAME = MIDDLENAME.Get(context)
        End If

        If MAIDENNAME.Expression IsNot Nothing Then
            fd.MAIDENNAME = MAIDENNAME.Get(context)
        End If

        If NICKNAME.Expression IsNot Nothing Then
            fd.NICKNAME = NICKNAME.Get(context)
        End If

        If TITLECODEID.Expression IsNot Nothing Then
            fd.TITLECODEID = TITLECODEID.Get(context)
        End If

        If SUFFIXCODEID.Expression IsNot Nothing Then
            fd.SUFFIXCODEID = SUFFIXCODEID.Get(context)
        End If

        ' GENDERCODE is a non-nullable enum argument, so when bound it always writes an enum
        ' member. Unlike the Guid? and Boolean? fields, it cannot be set to Nothing through this
        ' activity.
        If GENDERCODE.Expression IsNot Nothing Then
            fd.GENDERCODE = GENDERCODE.Get(context)
        End If

        If BIRTHDATE.Expression IsNot Nothing Then
            fd.BIRTHDATE = BIRTHDATE.Get(context)
        End If

        ' Boolean? keeps three states: a bound expression yielding Nothing writes Nothing, not
        ' False.
        If GIVESANONYMOUSLY.Expression IsNot Nothing Then
            fd.GIVESANONYMOUSLY = GIVESANONYMOUSLY.Get(context)
        End If

        ' PICTURE, PICTURETHUMBNAIL and PICTURECHANGED are assigned independently and none is
        ' derived from another here. A workflow that binds only PICTURE leaves the thumbnail and
        ' the changed flag as they were.
        If PICTURE.Expression IsNot Nothing Then
            fd.PICTURE = PICTURE.Get(context)
        End If

        If PICTURETHUMBNAIL.Expression IsNot Nothing Then
            fd.PICTURETHUMBNAIL = PICTURETHUMBNAIL.Get(context)
        End If

        If PICTURECHANGED.Expression IsNot Nothing Then
            fd.PICTURECHANGED = PICTURECHANGED.Get(context)
        End If

        If WEBADDRESS.Expression IsNot Nothing Then
            fd.WEBADDRESS = WEBADDRESS.Get(context)
        End If

        If MARITALSTATUSCODEID.Expression IsNot Nothing Then
            fd.MARITALSTATUSCODEID = MARITALSTATUSCODEID.Get(context)
        End If

        ' TITLE2CODEID and SUFFIX2CODEID are separate fields from TITLECODEID and SUFFIXCODEID and
        ' are assigned on their own. Binding one pair does not touch the other.
        If TITLE2CODEID.Expression IsNot Nothing Then
            fd.TITLE2CODEID = TITLE2CODEID.Get(context)
        End If

        If SUFFIX2CODEID.Expression IsNot Nothing Then
            fd.SUFFIX2CODEID = SUFFIX2CODEID.Get(context)
        End If

    End Sub

End Class

''' <summary>
''' Combined activity: exposes the same arguments as the Assign Values activity and the same load as
''' the Load activity, in a single EditForm step.
''' </summary>
<Global.System.ComponentModel.Designer(GetType(EditFormDesigner)), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
            "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
            "EducationIndividualBiographicalEditForm"), _
    Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class EducationIndividualBiographicalEditForm : Inherits EditForm(Of EducationIndividualBiographicalEditFormData)

    ''' <summary>
    ''' Provides access to the LASTNAME Argument and used to set values into the LASTNAME property of the FormData
    ''' </summary>    
    Public Property LASTNAME As InArgument(Of String)

    ''' <summary>
    ''' Provides access to the FIRSTNAME Argument and used to set values into the FIRSTNAME property of the FormData
    ''' </summary>    
    Public Property FIRSTNAME As InArgument(Of String)

    ''' <summary>
    ''' Provides access to the MIDDLENAME Argument and used to set values into the MIDDLENAME property of the FormData
    ''' </summary>    
    Public Property MIDDLENAME As InArgument(Of String)

    ''' <summary>
    ''' Provides access to the MAIDENNAME Argument and used to set values into the MAIDENNAME property of the FormData
    ''' </summary>    
    Public Property MAIDENNAME As InArgument(Of String)

    ''' <summary>
    ''' Provides access to the NICKNAME Argument and used to set values into the NICKNAME property of the FormData
    ''' </summary>    
    Public Property NICKNAME As InArgument(Of String)

    ''' <summary>
    ''' Provides access to the TITLECODEID Argument and used to set values into the TITLECODEID property of the FormData
    ''' </summary>    
    Public Property TITLECODEID As InArgument(Of Guid?)

    ''' <summary>
    ''' Provides access to the SUFFIXCODEID Argument and used to set values into the SUFFIXCODEID property of the FormData
    ''' </summary>    
    Public Property SUFFIXCODEID As InArgument(Of Guid?)

    ''' <summary>
    ''' Provides access to the GENDERCODE Argument and used to set values into the GENDERCODE property of the FormData
    ''' </summary>    
    Public Property GENDERCODE As InArgument(Of EducationIndividualBiographicalEditFormData.GENDERCODEVALUES)

    ''' <summary>
    ''' Provides access to the BIRTHDATE Argument and used to set values into the BIRTHDATE property of the FormData
    ''' </summary>    
    Public Property BIRTHDATE As InArgument(Of FuzzyDate)

    ''' <summary>
    ''' Provides access to the GIVESANONYMOUSLY Argument and used to set values into the GIVESANONYMOUSLY property of the FormData
    ''' </summary>    
    Public Property GIVESANONYMOUSLY As InArgument(Of Boolean?)

    ''' <summary>
    ''' Provides access to the PICTURE Argument and used to set values into the PICTURE property of the FormData
    ''' </summary>    
    Public Property PICTURE As InArgument(Of Byte())

    ''' <summary>
    ''' Provides access to the PICTURETHUMBNAIL Argument and used to set values into the PICTURETHUMBNAIL property of the FormData
    ''' </summary>    
    Public Property PICTURETHUMBNAIL As InArgument(Of Byte())

    ''' <summary>
    ''' Provides access to the PICTURECHANGED Argument and used to set values into the PICTURECHANGED property of the FormData
    ''' </summary>    
    Public Property PICTURECHANGED As InArgument(Of Boolean?)

    ''' <summary>
    ''' Provides access to the WEBADDRESS Argument and used to set values into the WEBADDRESS property of the FormData
    ''' </summary>    
    Public Property WEBADDRESS As InArgument(Of String)

    ''' <summary>
    ''' Provides access to the MARITALSTATUSCODEID Argument and used to set values into the MARITALSTATUSCODEID property of the FormData
    ''' </summary>    
    Public Property MARITALSTATUSCODEID As InArgument(Of Guid?)

    ''' <summary>
    ''' Provides access to the TITLE2CODEID Argument and used to set values into the TITLE2CODEID property of the FormData
    ''' </summary>    
    Public Property TITLE2CODEID As InArgument(Of Guid?)

    ''' <summary>
    ''' Provides access to the SUFFIX2CODEID Argument and used to set values into the SUFFIX2CODEID property of the FormData
    ''' </summary>    
    Public Property SUFFIX2CODEID As InArgument(Of Guid?)

    ''' <summary>
    ''' Called to set the values in the formdata object of a dataform before saving that data.
    ''' </summary>
    ''' <param name="context"></param>
    ''' <param name="fd"></param>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As EducationIndividualBiographicalEditFormData)

        ' Same rule as in the Assign Values activity: only bound arguments overwrite fd. When a
        ' field is added, keep both argument lists and both sets of checks in step, or one
        ' activity will not expose it.
        If LASTNAME.Expression IsNot Nothing Then
            fd.LASTNAME = LASTNAME.Get(context)
        End If

        If FIRSTNAME.Expression IsNot Nothing Then
            fd.FIRSTNAME = FIRSTNAME.Get(context)
        End If

        If MIDDLENAME.Expression IsNot Nothing Then
            fd.MIDDLENAME = MIDDLENAME.Get(context)
        End If

        If MAIDENNAME.Expression IsNot Nothing Then
            fd.MAIDENNAME = MAIDENNAME.Get(context)
        End If

        If NICKNAME.Expression IsNot Nothing Then
            fd.NICKNAME = NICKNAME.Get(context)
        End If

        If TITLECODEID.Expression IsNot Nothing Then
            fd.TITLECODEID = TITLECODEID.Get(context)
        End If

        If SUFFIXCODEID.Expression IsNot Nothing Then
            fd.SUFFIXCODEID = SUFFIXCODEID.Get(context)
        End If

        ' As in the Assign Values activity, a bound GENDERCODE always writes an enum member and
        ' cannot clear the field.
        If GENDERCODE.Expression IsNot Nothing Then
            fd.GENDERCODE = GENDERCODE.Get(context)
        End If

        If BIRTHDATE.Expression IsNot Nothing Then
            fd.BIRTHDATE = BIRTHDATE.Get(context)
        End If

        If GIVESANONYMOUSLY.Expression IsNot Nothing Then
            fd.GIVESANONYMOUSLY = GIVESANONYMOUSLY.Get(context)
        End If

        If PICTURE.Expression IsNot Nothing Then
            fd.PICTURE = PICTURE.Get(context)
        End If

        If PICTURETHUMBNAIL.Expression IsNot Nothing Then
            fd.PICTURETHUMBNAIL = PICTURETHUMBNAIL.Get(context)
        End If

        If PICTURECHANGED.Expression IsNot Nothing Then
            fd.PICTURECHANGED = PICTURECHANGED.Get(context)
        End If

        If WEBADDRESS.Expression IsNot Nothing Then
            fd.WEBADDRESS = WEBADDRESS.Get(context)
        End If

        If MARITALSTATUSCODEID.Expression IsNot Nothing Then
            fd.MARITALSTATUSCODEID = MARITALSTATUSCODEID.Get(context)
        End If

        If TITLE2CODEID.Expression IsNot Nothing Then
            fd.TITLE2CODEID = TITLE2CODEID.Get(context)
        End If

        If SUFFIX2CODEID.Expression IsNot Nothing Then
            fd.SUFFIX2CODEID = SUFFIX2CODEID.Get(context)
        End If

    End Sub

    ''' <summary>
    ''' Called to load the data for a dataform
    ''' </summary>
    ''' <param name="context"></param>
    ''' <param name="provider"></param>
    ''' <param name="recordId"></param>
    ''' <returns>An instance of type EducationIndividualBiographicalEditFormData, populated with existing data</returns>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As EducationIndividualBiographicalEditFormData
        ' Same fully qualified call as in the Load activity. Here the short name would resolve to
        ' this very class.
        Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Constituent.EducationIndividualBiographicalEditForm.LoadData(provider, recordId)
    End Function

    ''' <summary>
    ''' Returns the name of the catalog spec that the activity uses.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
        Get
            ' Must match the spec name returned by the Save and Load activities.
            Return "Education Individual Biographical Edit Form"
        End Get
    End Property

    ''' <summary>
    ''' Returns the description of the catalog spec that the activity uses.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecDescription() As String
        Get
            Return "This dataform template is used to edit biographical information for an individual."
        End Get
    End Property

    ''' <summary>
    ''' Must match the record type returned by the Save and Load activities.
    ''' </summary>
    Public Overrides Readonly Property CatalogSpecRecordType() As String
        Get
            Return "Constituent"
        End Get
    End Property

End Class

End Namespace
