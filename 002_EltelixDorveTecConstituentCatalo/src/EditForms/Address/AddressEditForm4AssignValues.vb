' Copies workflow values into an AddressEditForm4Data object, with one field per InArgument
' property declared on the class. Values come from workflow expressions, are evaluated through the
' CodeActivityContext, and land in same-named fields of the form data object passed to
' AssignValuesToFormData. Only arguments that have an expression bound are copied, so a workflow
' can change a chosen subset of fields and leave the rest as they already are on the object. The
' form data object arrives as a parameter, and this class neither creates nor saves it.
Imports System
Imports System.Activities
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address

Namespace EditForms.Address

    ''' <summary>
    ''' The first attribute supplies the toolbox icon, as an embedded resource name, and the toolbox
    ''' caption. The class is NotInheritable, so new fields must be added here rather than in a
    ''' subclass.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "AddressEditForm4 (Assign Values)")>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class AddressEditForm4AssignValues
        Inherits FormDataAssignValues(Of AddressEditForm4Data)

        ''' <summary>
        ''' Each property is an input argument whose name matches a field of AddressEditForm4Data.
        ''' The Nullable wrappers let a bound expression write Nothing into a Guid, Boolean,
        ''' DateTime or Integer field, which a plain value type could not hold.
        ''' </summary>
        Public Property ADDRESSTYPECODEID As InArgument(Of Nullable(Of Guid))
        Public Property ADDRESSBLOCK As InArgument(Of String)
        Public Property CITY As InArgument(Of String)
        Public Property STATEID As InArgument(Of Nullable(Of Guid))
        Public Property POSTCODE As InArgument(Of String)
        Public Property COUNTRYID As InArgument(Of Nullable(Of Guid))
        Public Property CART As InArgument(Of String)
        Public Property DPC As InArgument(Of String)
        Public Property LOT As InArgument(Of String)
        ''' <summary>
        ''' STARTDATE and ENDDATE are declared with MonthDay itself, without the Nullable wrapper
        ''' that the Guid, Boolean and DateTime arguments have.
        ''' </summary>
        Public Property STARTDATE As InArgument(Of MonthDay)
        Public Property ENDDATE As InArgument(Of MonthDay)
        ''' <summary>
        ''' These flags are three-state: True, False, or Nothing when the bound expression yields
        ''' Nothing.
        ''' </summary>
        Public Property PRIMARY As InArgument(Of Nullable(Of Boolean))
        Public Property DONOTMAIL As InArgument(Of Nullable(Of Boolean))
        Public Property OMITFROMVALIDATION As InArgument(Of Nullable(Of Boolean))
        Public Property COUNTYCODEID As InArgument(Of Nullable(Of Guid))
        Public Property CONGRESSIONALDISTRICTCODEID As InArgument(Of Nullable(Of Guid))
        Public Property STATEHOUSEDISTRICTCODEID As InArgument(Of Nullable(Of Guid))
        Public Property STATESENATEDISTRICTCODEID As InArgument(Of Nullable(Of Guid))
        Public Property LOCALPRECINCTCODEID As InArgument(Of Nullable(Of Guid))
        Public Property INFOSOURCECODEID As InArgument(Of Nullable(Of Guid))
        Public Property REGIONCODEID As InArgument(Of Nullable(Of Guid))
        Public Property LASTVALIDATIONATTEMPTDATE As InArgument(Of Nullable(Of DateTime))
        Public Property VALIDATIONMESSAGE As InArgument(Of String)
        Public Property CERTIFICATIONDATA As InArgument(Of Nullable(Of Integer))
        Public Property UPDATECONTACTS As InArgument(Of Nullable(Of Boolean))
        Public Property DONOTMAILREASONCODEID As InArgument(Of Nullable(Of Guid))
        Public Property UPDATEMATCHINGHOUSEHOLDADDRESSES As InArgument(Of Nullable(Of Boolean))
        Public Property HISTORICALSTARTDATE As InArgument(Of Nullable(Of DateTime))
        Public Property HISTORICALENDDATE As InArgument(Of Nullable(Of DateTime))
        Public Property INFOSOURCECOMMENTS As InArgument(Of String)
        Public Property ISCONFIDENTIAL As InArgument(Of Nullable(Of Boolean))
        Public Property CONSTITUENTDATAREVIEWROLLBACKREASONID As InArgument(Of Nullable(Of Guid))

        ''' <summary>
        ''' Runs one independent check-and-copy per argument. Each step writes a different field, so
        ''' their order has no effect. A new argument needs both a property above and its own block
        ''' here, or its value is silently ignored.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As AddressEditForm4Data)
            ' Expression IsNot Nothing separates an unbound argument from one bound to a null
            ' value. For example, with CITY unbound and ADDRESSBLOCK bound to an expression giving
            ' Nothing, fd.CITY keeps whatever it held and fd.ADDRESSBLOCK is overwritten with
            ' Nothing.
            If Me.ADDRESSTYPECODEID.Expression IsNot Nothing Then
                ' Get evaluates the bound expression against the current context, so the value
                ' reflects workflow variables as they are when this activity runs.
                fd.ADDRESSTYPECODEID = Me.ADDRESSTYPECODEID.Get(context)
            End If

            If Me.ADDRESSBLOCK.Expression IsNot Nothing Then
                fd.ADDRESSBLOCK = Me.ADDRESSBLOCK.Get(context)
            End If

            If Me.CITY.Expression IsNot Nothing Then
                fd.CITY = Me.CITY.Get(context)
            End If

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

            ' MonthDay values are copied as Get returns them, with no check here that ENDDATE
            ' falls after STARTDATE.
            If Me.STARTDATE.Expression IsNot Nothing Then
                fd.STARTDATE = Me.STARTDATE.Get(context)
            End If

            If Me.ENDDATE.Expression IsNot Nothing Then
                fd.ENDDATE = Me.ENDDATE.Get(context)
            End If

            If Me.PRIMARY.Expression IsNot Nothing Then
                fd.PRIMARY = Me.PRIMARY.Get(context)
            End If

            If Me.DONOTMAIL.Expression IsNot Nothing Then
                fd.DONOTMAIL = Me.DONOTMAIL.Get(context)
            End If

            If Me.OMITFROMVALIDATION.Expression IsNot Nothing Then
                fd.OMITFROMVALIDATION = Me.OMITFROMVALIDATION.Get(context)
            End If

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

            ' Date values are copied as given, with no range check or conversion in this method.
            If Me.LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then
                fd.LASTVALIDATIONATTEMPTDATE = Me.LASTVALIDATIONATTEMPTDATE.Get(context)
            End If

            If Me.VALIDATIONMESSAGE.Expression IsNot Nothing Then
                fd.VALIDATIONMESSAGE = Me.VALIDATIONMESSAGE.Get(context)
            End If

            ' CERTIFICATIONDATA is copied as a raw Nullable Integer, and no meaning is applied to
            ' the number here.
            If Me.CERTIFICATIONDATA.Expression IsNot Nothing Then
                fd.CERTIFICATIONDATA = Me.CERTIFICATIONDATA.Get(context)
            End If

            If Me.UPDATECONTACTS.Expression IsNot Nothing Then
                fd.UPDATECONTACTS = Me.UPDATECONTACTS.Get(context)
            End If

            If Me.DONOTMAILREASONCODEID.Expression IsNot Nothing Then
                fd.DONOTMAILREASONCODEID = Me.DONOTMAILREASONCODEID.Get(context)
            End If

            If Me.UPDATEMATCHINGHOUSEHOLDADDRESSES.Expression IsNot Nothing Then
                fd.UPDATEMATCHINGHOUSEHOLDADDRESSES = Me.UPDATEMATCHINGHOUSEHOLDADDRESSES.Get(context)
            End If

            If Me.HISTORICALSTARTDATE.Expression IsNot Nothing Then
                fd.HISTORICALSTARTDATE = Me.HISTORICALSTARTDATE.Get(context)
            End If

            If Me.HISTORICALENDDATE.Expression IsNot Nothing Then
                fd.HISTORICALENDDATE = Me.HISTORICALENDDATE.Get(context)
            End If

            If Me.INFOSOURCECOMMENTS.Expression IsNot Nothing Then
                fd.INFOSOURCECOMMENTS = Me.INFOSOURCECOMMENTS.Get(context)
            End If

            If Me.ISCONFIDENTIAL.Expression IsNot Nothing Then
                fd.ISCONFIDENTIAL = Me.ISCONFIDENTIAL.Get(context)
            End If

            ' The last block follows the same rule as the rest. No block depends on another, so a
            ' field added to the form data can be placed at any position.
            If Me.CONSTITUENTDATAREVIEWROLLBACKREASONID.Expression IsNot Nothing Then
                fd.CONSTITUENTDATAREVIEWROLLBACKREASONID = Me.CONSTITUENTDATAREVIEWROLLBACKREASONID.Get(context)
            End If
        End Sub
    End Class
End Namespace
