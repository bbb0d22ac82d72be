Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Phone

Namespace EditForms.Phone
    ''' <summary>
    ''' Save activity for the phone edit form. All saving behavior comes from EditFormSave; this
    ''' class only supplies the catalog spec name, description and record type.
    ''' </summary>
    <System.ComponentModel.Designer(GetType(EditFormSaveDesigner))>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "PhoneEditForm3 (Save)")>
    Public NotInheritable Class PhoneEditForm3Save
        Inherits EditFormSave(Of PhoneEditForm3Data)

        ''' <summary>
        ''' Name, description and record type are fixed strings, and the Load activity returns the
        ''' same three. A change here needs the same change there to keep both activities describing
        ''' one form.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Phone Edit Form 3"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to edit phone records."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Phone"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Load activity for the same form. Its catalog spec strings are identical to those in
    ''' PhoneEditForm3Save.
    ''' </summary>
    <System.ComponentModel.Designer(GetType(EditFormLoadDesigner))>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "PhoneEditForm3 (Load)")>
    Public NotInheritable Class PhoneEditForm3Load
        Inherits EditFormLoad(Of PhoneEditForm3Data)

        ''' <summary>
        ''' Passes the record id straight to PhoneEditForm3.LoadData without checking it here, and
        ''' returns the loaded data unchanged.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As PhoneEditForm3Data
            Dim fd = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Phone.PhoneEditForm3.LoadData(provider, recordId)
            Return fd
        End Function

        ''' <summary>
        ''' Must stay equal to PhoneEditForm3Save.CatalogSpecName so that Load and Save refer to the
        ''' same form.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Phone Edit Form 3"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This dataform template is used to edit phone records."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Phone"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Workflow activity that sets chosen fields of a PhoneEditForm3Data between loading and
    ''' saving. Fields whose arguments are left unbound keep the values they had when loaded.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "PhoneEditForm3 (Assign Values)")>
    Public NotInheritable Class PhoneEditForm3AssignValues
        Inherits FormDataAssignValues(Of PhoneEditForm3Data)

        ''' <summary>
        ''' Field maps to property PHONETYPE of type PHONETYPECODEID for catalog type Phone.
        ''' </summary>
        Public Property PHONETYPECODEID As InArgument(Of System.Guid?)

        ''' <summary>
        ''' Field maps to property NUMBER of type String for catalog type Phone.
        ''' </summary>
        Public Property NUMBER As InArgument(Of String)

        ''' <summary>
        ''' Field maps to property PRIMARY of type Boolean for catalog type Phone.
        ''' </summary>
        Public Property PRIMARY As InArgument(Of Boolean?)

        ''' <summary>
        ''' Field maps to property DONOTCALL of type Boolean for catalog type Phone.
        ''' </summary>
        Public Property DONOTCALL As InArgument(Of Boolean?)

        ''' <summary>
        ''' Field maps to property UPDATEMATCHINGSPOUSEPHONE of type Boolean for catalog type Phone.
        ''' </summary>
        Public Property UPDATEMATCHINGSPOUSEPHONE As InArgument(Of Boolean?)

        ''' <summary>
        ''' Field maps to property UPDATEMATCHINGHOUSEHOLDPHONE of type Boolean for catalog type Phone.
        ''' </summary>
        Public Property UPDATEMATCHINGHOUSEHOLDPHONE As InArgument(Of Boolean?)

        ''' <summary>
        ''' Field maps to property STARTTIME of type HourMinute for catalog type Phone.
        ''' </summary>
        Public Property STARTTIME As InArgument(Of HourMinute)

        ''' <summary>
        ''' Field maps to property ENDTIME of type HourMinute for catalog type Phone.
        ''' </summary>
        Public Property ENDTIME As InArgument(Of HourMinute)

        ''' <summary>
        ''' Field maps to property INFOSOURCECODEID of type INFOSOURCECODEID for catalog type Phone.
        ''' </summary>
        Public Property INFOSOURCECODEID As InArgument(Of System.Guid?)

        ''' <summary>
        ''' Field maps to property INFOSOURCECOMMENTS of type String for catalog type Phone.
        ''' </summary>
        Public Property INFOSOURCECOMMENTS As InArgument(Of String)

        ''' <summary>
        ''' Field maps to property COUNTRY of type COUNTRYID for catalog type Phone.
        ''' </summary>
        Public Property COUNTRYID As InArgument(Of System.Guid?)

        ''' <summary>
        ''' Field maps to property SEASONALSTARTDATE of type MonthDay for catalog type Phone.
        ''' </summary>
        Public Property SEASONALSTARTDATE As InArgument(Of MonthDay)

        ''' <summary>
        ''' Field maps to property SEASONALENDDATE of type MonthDay for catalog type Phone.
        ''' </summary>
        Public Property SEASONALENDDATE As InArgument(Of MonthDay)

        ''' <summary>
        ''' Field maps to property STARTDATE of type Date for catalog type Phone.
        ''' </summary>
        Public Property STARTDATE As InArgument(Of System.DateTime?)

        ''' <summary>
        ''' Field maps to property ENDDATE of type Date for catalog type Phone.
        ''' </summary>
        Public Property ENDDATE As InArgument(Of System.DateTime?)

        ''' <summary>
        ''' Field maps to property DONOTCALLREASONCODEID of type DONOTCALLREASONCODEID for catalog type Phone.
        ''' </summary>
        Public Property DONOTCALLREASONCODEID As InArgument(Of System.Guid?)

        ''' <summary>
        ''' Field maps to property ISCONFIDENTIAL of type Boolean for catalog type Phone.
        ''' </summary>
        Public Property ISCONFIDENTIAL As InArgument(Of Boolean?)

        ''' <summary>
        ''' Field maps to property CONSTITUENTDATAREVIEWROLLBACKREASONID of type CONSTITUENTDATAREVIEWROLLBACKREASONID for catalog type Phone.
        ''' </summary>
        Public Property CONSTITUENTDATAREVIEWROLLBACKREASONID As InArgument(Of System.Guid?)

        ''' <summary>
        ''' Copies workflow inputs onto form data that has already been loaded, so this activity
        ''' sits between the Load and Save activities. Each field is handled on its own and no block
        ''' reads another field. The order of the blocks therefore carries no meaning. No
        ''' cross-field check is made here, for example a do-not-call reason given without the
        ''' do-not-call flag.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As PhoneEditForm3Data)
            ' A field is overwritten only when an expression is bound to its argument; an unbound
            ' argument leaves the loaded value untouched. A bound expression that evaluates to
            ' Nothing still writes Nothing and clears the field, so "unbound" and "bound to
            ' Nothing" behave differently.
            If Me.PHONETYPECODEID.Expression IsNot Nothing Then
                fd.PHONETYPECODEID = Me.PHONETYPECODEID.Get(context)
            End If

            If Me.NUMBER.Expression IsNot Nothing Then
                fd.NUMBER = Me.NUMBER.Get(context)
            End If

            If Me.PRIMARY.Expression IsNot Nothing Then
                fd.PRIMARY = Me.PRIMARY.Get(context)
            End If

            If Me.DONOTCALL.Expression IsNot Nothing Then
                fd.DONOTCALL = Me.DONOTCALL.Get(context)
            End If

            If Me.UPDATEMATCHINGSPOUSEPHONE.Expression IsNot Nothing Then
                fd.UPDATEMATCHINGSPOUSEPHONE = Me.UPDATEMATCHINGSPOUSEPHONE.Get(context)
            End If

            If Me.UPDATEMATCHINGHOUSEHOLDPHONE.Expression IsNot Nothing Then
                fd.UPDATEMATCHINGHOUSEHOLDPHONE = Me.UPDATEMATCHINGHOUSEHOLDPHONE.Get(context)
            End If

            If Me.STARTTIME.Expression IsNot Nothing Then
                fd.STARTTIME = Me.STARTTIME.Get(context)
            End If

            If Me.ENDTIME.Expression IsNot Nothing Then
                fd.ENDTIME = Me.ENDTIME.Get(context)
            End If

            If Me.INFOSOURCECODEID.Expression IsNot Nothing Then
                fd.INFOSOURCECODEID = Me.INFOSOURCECODEID.Get(context)
            End If

            If Me.INFOSOURCECOMMENTS.Expression IsNot Nothing Then
                fd.INFOSOURCECOMMENTS = Me.INFOSOURCECOMMENTS.Get(context)
            End If

            If Me.COUNTRYID.Expression IsNot Nothing Then
                fd.COUNTRYID = Me.COUNTRYID.Get(context)
            End If

            If Me.SEASONALSTARTDATE.Expression IsNot Nothing Then
                fd.SEASONALSTARTDATE = Me.SEASONALSTARTDATE.Get(context)
            End If

            If Me.SEASONALENDDATE.Expression IsNot Nothing Then
                fd.SEASONALENDDATE = Me.SEASONALENDDATE.Get(context)
            End If

            If Me.STARTDATE.Expression IsNot Nothing Then
                fd.STARTDATE = Me.STARTDATE.Get(context)
            End If

            If Me.ENDDATE.Expression IsNot Nothing Then
                fd.ENDDATE = Me.ENDDATE.Get(context)
            End If

            If Me.DONOTCALLREASONCODEID.Expression IsNot Nothing Then
                fd.DONOTCALLREASONCODEID = Me.DONOTCALLREASONCODEID.Get(context)
            End If

            If Me.ISCONFIDENTIAL.Expression IsNot Nothing Then
                fd.ISCONFIDENTIAL = Me.ISCONFIDENTIAL.Get(context)
            End If

            If Me.CONSTITUENTDATAREVIEWROLLBACKREASONID.Expression IsNot Nothing Then
                fd.CONSTITUENTDATAREVIEWROLLBACKREASONID = Me.CONSTITUENTDATAREVIEWROLLBACKREASONID.Get(context)
            End If
        End Sub
    End Class
End Namespace
