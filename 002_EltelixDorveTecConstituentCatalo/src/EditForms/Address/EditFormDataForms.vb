' Three workflow activities wrap address edit dataforms and pass data between workflow arguments
' and the web API client. AddressEditForm3 loads an existing record through its client's LoadData
' and copies each bound input argument onto the loaded AddressEditForm3Data. AddressEditForm4Load
' and AddressEditForm4Save split loading and saving for a second form that shares
' AddressEditForm4Data. The overrides are hooks called by the generic EditForm, EditFormLoad and
' EditFormSave base classes, which decide when load, assignment and save run. Each class also
' returns fixed catalog strings naming its template, description and record type.
Imports System.Activities
Imports System.ComponentModel
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Address

    ''' <summary>
    ''' Represents the EditForms.Address.AddressEditForm3 dataform template.
    ''' </summary>
    ''' <remarks>This dataform template is used to edit an address.</remarks>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
        "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "AddressEditForm3"), _
    Designer(GetType(EditFormDesigner))> _
    Public NotInheritable Class AddressEditForm3
        Inherits EditForm(Of AddressEditForm3Data)

        ''' <summary>
        ''' Each InArgument on this class is optional, and AssignValuesToFormData copies it only
        ''' when an expression is bound, so an argument with no expression leaves the matching form
        ''' data field as it already was.
        ''' </summary>
        Public Property ADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))

        Public Property ADDRESSBLOCK As InArgument(Of String)

        Public Property CITY As InArgument(Of String)

        Public Property STATEID As InArgument(Of System.Nullable(Of Guid))

        Public Property POSTCODE As InArgument(Of String)

        Public Property COUNTRYID As InArgument(Of System.Nullable(Of Guid))

        Public Property CART As InArgument(Of String)

        Public Property DPC As InArgument(Of String)

        Public Property LOT As InArgument(Of String)

        ''' <summary>
        ''' MonthDay is not nullable here, unlike most arguments, so the bound-or-not check is the
        ''' only way to leave STARTDATE alone rather than overwrite it.
        ''' </summary>
        Public Property STARTDATE As InArgument(Of MonthDay)

        Public Property ENDDATE As InArgument(Of MonthDay)

        ''' <summary>
        ''' Nullable Booleans give three states when bound, True, False or Nothing, and Nothing is
        ''' still written to the form data because the check looks at the expression, not the value.
        ''' </summary>
        Public Property [PRIMARY] As InArgument(Of System.Nullable(Of Boolean))

        Public Property DONOTMAIL As InArgument(Of System.Nullable(Of Boolean))

        Public Property OMITFROMVALIDATION As InArgument(Of System.Nullable(Of Boolean))

        Public Property COUNTYCODEID As InArgument(Of System.Nullable(Of Guid))

        Public Property CONGRESSIONALDISTRICTCODEID As InArgument(Of System.Nullable(Of Guid))

        Public Property STATEHOUSEDISTRICTCODEID As InArgument(Of System.Nullable(Of Guid))

        Public Property STATESENATEDISTRICTCODEID As InArgument(Of System.Nullable(Of Guid))

        Public Property LOCALPRECINCTCODEID As InArgument(Of System.Nullable(Of Guid))

        Public Property INFOSOURCECODEID As InArgument(Of System.Nullable(Of Guid))

        Public Property REGIONCODEID As InArgument(Of System.Nullable(Of Guid))

        ''' <summary>
        ''' The one DateTime argument is nullable, so a bound expression can clear the field by
        ''' yielding Nothing.
        ''' </summary>
        Public Property LASTVALIDATIONATTEMPTDATE As InArgument(Of System.Nullable(Of DateTime))

        Public Property VALIDATIONMESSAGE As InArgument(Of String)

        ''' <summary>
        ''' Passed through unchanged as a nullable Integer, with no range check in this class.
        ''' </summary>
        Public Property CERTIFICATIONDATA As InArgument(Of System.Nullable(Of Integer))

        Public Property UPDATECONTACTS As InArgument(Of System.Nullable(Of Boolean))

        Public Property DONOTMAILREASONCODEID As InArgument(Of System.Nullable(Of Guid))

        ''' <summary>
        ''' The last of the twenty-six arguments; any new field needs a property here and a matching
        ''' guarded copy in AssignValuesToFormData, or it will never reach the form data.
        ''' </summary>
        Public Property UPDATEMATCHINGHOUSEHOLDADDRESSES As InArgument(Of System.Nullable(Of Boolean))

        ''' <summary>
        ''' Assigns the values of the properties to the formData object.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As AddressEditForm3Data)
            ' The test is on Expression, not on the evaluated value: if CITY has no expression and
            ' fd.CITY already holds a value, that value survives, but if CITY is bound to an
            ' expression that yields Nothing, fd.CITY becomes Nothing.
            If Me.ADDRESSTYPECODEID.Expression IsNot Nothing Then
                fd.ADDRESSTYPECODEID = Me.ADDRESSTYPECODEID.Get(context)
            End If
            ' Each block is independent of the others, so their order does not matter and one
            ' field's outcome never affects another.
            If Me.ADDRESSBLOCK.Expression IsNot Nothing Then
                fd.ADDRESSBLOCK = Me.ADDRESSBLOCK.Get(context)
            End If
            If Me.CITY.Expression IsNot Nothing Then
                fd.CITY = Me.CITY.Get(context)
            End If
            ' STATEID and COUNTRYID are copied separately, with nothing here keeping them
            ' consistent with each other.
            If Me.STATEID.Expression IsNot Nothing Then
                fd.STATEID = Me.STATEID.Get(context)
            End If
            If Me.POSTCODE.Expression IsNot Nothing Then
                fd.POSTCODE = Me.POSTCODE.Get(context)
            End If
            If Me.COUNTRYID.Expression IsNot Nothing Then
                fd.COUNTRYID = Me.COUNTRYID.Get(context)
            End If
            If Me.CART.Expression IsNot Nothing Then
                fd.CART = Me.CART.Get(context)
            End If
            If Me.DPC.Expression IsNot Nothing Then
                fd.DPC = Me.DPC.Get(context)
            End If
            If Me.LOT.Expression IsNot Nothing Then
                fd.LOT = Me.LOT.Get(context)
            End If
            ' STARTDATE and ENDDATE are written without any check that one comes before the other.
            If Me.STARTDATE.Expression IsNot Nothing Then
                fd.STARTDATE = Me.STARTDATE.Get(context)
            End If
            If Me.ENDDATE.Expression IsNot Nothing Then
                fd.ENDDATE = Me.ENDDATE.Get(context)
            End If
            ' The property is declared with brackets but is reached here as Me.PRIMARY, since
            ' member access after Me needs no escaping.
            If Me.PRIMARY.Expression IsNot Nothing Then
                fd.PRIMARY = Me.PRIMARY.Get(context)
            End If
            If Me.DONOTMAIL.Expression IsNot Nothing Then
                fd.DONOTMAIL = Me.DONOTMAIL.Get(context)
            End If
            If Me.OMITFROMVALIDATION.Expression IsNot Nothing Then
                fd.OMITFROMVALIDATION = Me.OMITFROMVALIDATION.Get(context)
            End If
            ' The county, district and precinct code IDs follow the same rule: only bound
            ' arguments replace the values on fd.
            If Me.COUNTYCODEID.Expression IsNot Nothing Then
                fd.COUNTYCODEID = Me.COUNTYCODEID.Get(context)
            End If
            If Me.CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then
                fd.CONGRESSIONALDISTRICTCODEID = Me.CONGRESSIONALDISTRICTCODEID.Get(context)
            End If
            If Me.STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing Then
                fd.STATEHOUSEDISTRICTCODEID = Me.STATEHOUSEDISTRICTCODEID.Get(context)
            End If
            If Me.STATESENATEDISTRICTCODEID.Expression IsNot Nothing Then
                fd.STATESENATEDISTRICTCODEID = Me.STATESENATEDISTRICTCODEID.Get(context)
            End If
            If Me.LOCALPRECINCTCODEID.Expression IsNot Nothing Then
                fd.LOCALPRECINCTCODEID = Me.LOCALPRECINCTCODEID.Get(context)
            End If
            If Me.INFOSOURCECODEID.Expression IsNot Nothing Then
                fd.INFOSOURCECODEID = Me.INFOSOURCECODEID.Get(context)
            End If
            If Me.REGIONCODEID.Expression IsNot Nothing Then
                fd.REGIONCODEID = Me.REGIONCODEID.Get(context)
            End If
            ' Validation date, message and certification data are copied like any other field,
            ' with no validation done in this class.
            If Me.LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then
                fd.LASTVALIDATIONATTEMPTDATE = Me.LASTVALIDATIONATTEMPTDATE.Get(context)
            End If
            If Me.VALIDATIONMESSAGE.Expression IsNot Nothing Then
                fd.VALIDATIONMESSAGE = Me.VALIDATIONMESSAGE.Get(context)
            End If
            If Me.CERTIFICATIONDATA.Expression IsNot Nothing Then
                fd.CERTIFICATIONDATA = Me.CERTIFICATIONDATA.Get(context)
            End If
            ' UPDATECONTACTS is copied as a nullable flag, and nothing in this class acts on it.
            If Me.UPDATECONTACTS.Expression IsNot Nothing Then
                fd.UPDATECONTACTS = Me.UPDATECONTACTS.Get(context)
            End If
            If Me.DONOTMAILREASONCODEID.Expression IsNot Nothing Then
                fd.DONOTMAILREASONCODEID = Me.DONOTMAILREASONCODEID.Get(context)
            End If
            ' Once this method returns, fd holds the loaded values with every bound argument laid
            ' over them.
            If Me.UPDATEMATCHINGHOUSEHOLDADDRESSES.Expression IsNot Nothing Then
                fd.UPDATEMATCHINGHOUSEHOLDADDRESSES = Me.UPDATEMATCHINGHOUSEHOLDADDRESSES.Get(context)
            End If
        End Sub

        ''' <summary>
        ''' Executes the business logic associated with the dataform.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As AddressEditForm3Data
            ' Loading is delegated to the web API client's AddressEditForm3.LoadData with the
            ' provider and record ID the base class supplies, and its result is returned unchanged
            ' as the starting form data.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.AddressEditForm3.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' Gets the name of the dataform template.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                ' Fixed catalog identity strings; the form 4 classes below return the same
                ' description and record type but the name "Address Edit Form 4".
                Return "Address Edit Form 3"
            End Get
        End Property

        ''' <summary>
        ''' Gets the description of the dataform template.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                ' The same description text is repeated in every class in this namespace.
                Return "This dataform template is used to edit an address."
            End Get
        End Property

        ''' <summary>
        ''' Gets the type of record associated with the dataform template.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                ' All three classes report "Address" as their record type.
                Return "Address"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Represents the EditForms.Address.AddressEditForm4 (Save) dataform Save Activity.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
        "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "AddressEditForm4 (Save)"), _
    Designer(GetType(EditFormSaveDesigner))> _
    Public NotInheritable Class AddressEditForm4Save
        Inherits EditFormSave(Of AddressEditForm4Data)

        ''' <summary>
        ''' Gets the name of the dataform template.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                ' This class declares no arguments and no overrides besides these catalog strings,
                ' so everything it does comes from EditFormSave(Of AddressEditForm4Data).
                Return "Address Edit Form 4"
            End Get
        End Property

        ''' <summary>
        ''' Gets the description of the dataform template.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                ' Matches the description returned by AddressEditForm3 and AddressEditForm4Load.
                Return "This dataform template is used to edit an address."
            End Get
        End Property

        ''' <summary>
        ''' Gets the type of record associated with the dataform template.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                ' Same record type as the other two classes.
                Return "Address"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Represents the EditForms.Address.AddressEditForm4 dataform Load Activity.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), _
    ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), _
        "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "AddressEditForm4 (Load)"), _
    Designer(GetType(EditFormLoadDesigner))> _
    Public NotInheritable Class AddressEditForm4Load
        Inherits EditFormLoad(Of AddressEditForm4Data)

        ''' <summary>
        ''' Executes the business logic associated with the dataform and returns its DataFormData.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As AddressEditForm4Data
            ' Same pattern as the form 3 load, but it calls the client's AddressEditForm4.LoadData
            ' and returns AddressEditForm4Data, the type the Save activity is also built on.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.AddressEditForm4.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' Gets the name of the dataform template.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                ' Same name as AddressEditForm4Save, which ties the Load and Save activities to
                ' one template.
                Return "Address Edit Form 4"
            End Get
        End Property

        ''' <summary>
        ''' Gets the description of the dataform template.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                ' Description shared with the other classes in this namespace.
                Return "This dataform template is used to edit an address."
            End Get
        End Property

        ''' <summary>
        ''' Gets the type of record associated with the dataform template.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                ' Record type shared with the other classes in this namespace.
                Return "Address"
            End Get
        End Property
    End Class

End Namespace
