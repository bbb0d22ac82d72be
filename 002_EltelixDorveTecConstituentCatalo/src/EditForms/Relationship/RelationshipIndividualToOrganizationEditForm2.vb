' Exposes an individual-to-organization relationship edit form as a workflow code activity, with
' one input argument for each editable field of the form's data object. ExecuteDataFormLoad gets
' that data object for a record identifier through the web API client's LoadData.
' AssignValuesToFormData copies onto a data object only the arguments that have been bound to an
' expression. Unbound arguments leave the matching field at whatever value the data object already
' holds. The catalog spec properties report fixed strings that identify this form.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship
Imports Eltelix.DorveTec.Workflow

Namespace EditForms.Relationship

    ''' <summary>
    ''' The designer type supplies the design-time surface, and the toolbox attribute names an
    ''' embedded image resource and the display name for the toolbox entry. The class is
    ''' NotInheritable, so new fields are added here rather than in a subclass.
    ''' </summary>
    <Designer(GetType(EditFormDesigner)), _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipIndividualToOrganizationEditForm2"), _
     GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RelationshipIndividualToOrganizationEditForm2
        Inherits EditForm(Of RelationshipIndividualToOrganizationEditForm2Data)

        ''' <summary>
        ''' Each argument's type matches the field of the same name on the data class, because
        ''' AssignValuesToFormData assigns the Get result straight across. A nullable type lets a
        ''' bound expression clear a field by yielding Nothing.
        ''' </summary>
        Public Property RECIPROCALTYPECODEID As InArgument(Of Guid?)
        Public Property RELATIONSHIPTYPECODEID As InArgument(Of Guid?)
        Public Property RELATIONSHIPSTARTDATE As InArgument(Of DateTime?)
        Public Property RELATIONSHIPENDDATE As InArgument(Of DateTime?)
        Public Property ISCONTACT As InArgument(Of Boolean?)
        Public Property ISPRIMARYCONTACT As InArgument(Of Boolean?)
        Public Property CONTACTTYPECODEID As InArgument(Of Guid?)
        ''' <summary>
        ''' String arguments need no nullable wrapper; a bound expression yielding Nothing sets the
        ''' field to Nothing, just as it does for the nullable arguments.
        ''' </summary>
        Public Property POSITION As InArgument(Of String)
        Public Property ISPRIMARYBUSINESS As InArgument(Of Boolean?)
        Public Property ISMATCHINGGIFTRELATIONSHIP As InArgument(Of Boolean?)
        Public Property RELATIONADDRESSID As InArgument(Of Guid?)
        Public Property ADDADDRESS As InArgument(Of Boolean?)
        Public Property EDITADDRESS As InArgument(Of Boolean?)
        Public Property ADDRESSTYPECODEID As InArgument(Of Guid?)
        Public Property ADDRESSBLOCK As InArgument(Of String)
        Public Property CITY As InArgument(Of String)
        Public Property STATEID As InArgument(Of Guid?)
        Public Property POSTCODE As InArgument(Of String)
        Public Property COUNTRYID As InArgument(Of Guid?)
        Public Property CART As InArgument(Of String)
        Public Property DPC As InArgument(Of String)
        Public Property LOT As InArgument(Of String)
        ''' <summary>
        ''' STARTDATE and ENDDATE use MonthDay rather than a nullable DateTime, so the matching data
        ''' fields must also be MonthDay for the direct assignment to compile.
        ''' </summary>
        Public Property STARTDATE As InArgument(Of MonthDay)
        Public Property ENDDATE As InArgument(Of MonthDay)
        ''' <summary>
        ''' The brackets mark an escaped identifier; the argument and the data field are both named
        ''' PRIMARY.
        ''' </summary>
        Public Property [PRIMARY] As InArgument(Of Boolean?)
        Public Property DONOTMAIL As InArgument(Of Boolean?)
        Public Property UPDATEMATCHINGSPOUSEADDRESSES As InArgument(Of Boolean?)
        Public Property OMITFROMVALIDATION As InArgument(Of Boolean?)
        Public Property COUNTYCODEID As InArgument(Of Guid?)
        Public Property CONGRESSIONALDISTRICTCODEID As InArgument(Of Guid?)
        Public Property STATEHOUSEDISTRICTCODEID As InArgument(Of Guid?)
        Public Property STATESENATEDISTRICTCODEID As InArgument(Of Guid?)
        Public Property LOCALPRECINCTCODEID As InArgument(Of Guid?)
        Public Property INFOSOURCECODEID As InArgument(Of Guid?)
        Public Property REGIONCODEID As InArgument(Of Guid?)
        Public Property LASTVALIDATIONATTEMPTDATE As InArgument(Of DateTime?)
        Public Property VALIDATIONMESSAGE As InArgument(Of String)
        Public Property CERTIFICATIONDATA As InArgument(Of Integer?)
        Public Property UPDATECONTACTS As InArgument(Of Boolean?)

        ''' <summary>
        ''' Every argument property must hold an InArgument instance when this runs, since each
        ''' check reads its Expression. The checks are independent of one another, so their order
        ''' carries no meaning, and adding a field means adding one more block of the same shape.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As RelationshipIndividualToOrganizationEditForm2Data)

            ' Testing Expression rather than the value tells "not bound" apart from "bound to
            ' Nothing". For example, if fd.ISCONTACT already holds True and ISCONTACT is unbound,
            ' it stays True. If ISCONTACT is bound to an expression yielding Nothing, fd.ISCONTACT
            ' becomes Nothing.
            If (RECIPROCALTYPECODEID.Expression IsNot Nothing) Then
                fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
            End If
            If (RELATIONSHIPTYPECODEID.Expression IsNot Nothing) Then
                fd.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context)
            End If
            If (RELATIONSHIPSTARTDATE.Expression IsNot Nothing) Then
                fd.RELATIONSHIPSTARTDATE = RELATIONSHIPSTARTDATE.Get(context)
            End If
            If (RELATIONSHIPENDDATE.Expression IsNot Nothing) Then
                fd.RELATIONSHIPENDDATE = RELATIONSHIPENDDATE.Get(context)
            End If
            If (ISCONTACT.Expression IsNot Nothing) Then
                fd.ISCONTACT = ISCONTACT.Get(context)
            End If
            If (ISPRIMARYCONTACT.Expression IsNot Nothing) Then
                fd.ISPRIMARYCONTACT = ISPRIMARYCONTACT.Get(context)
            End If
            If (CONTACTTYPECODEID.Expression IsNot Nothing) Then
                fd.CONTACTTYPECODEID = CONTACTTYPECODEID.Get(context)
            End If
            If (POSITION.Expression IsNot Nothing) Then
                fd.POSITION = POSITION.Get(context)
            End If
            If (ISPRIMARYBUSINESS.Expression IsNot Nothing) Then
                fd.ISPRIMARYBUSINESS = ISPRIMARYBUSINESS.Get(context)
            End If
            If (ISMATCHINGGIFTRELATIONSHIP.Expression IsNot Nothing) Then
                fd.ISMATCHINGGIFTRELATIONSHIP = ISMATCHINGGIFTRELATIONSHIP.Get(context)
            End If
            ' The address fields from here on are copied the same way. Nothing in this method ties
            ' ADDADDRESS or EDITADDRESS to which address fields get set, so any combination of
            ' bound arguments passes through unchanged.
            If (RELATIONADDRESSID.Expression IsNot Nothing) Then
                fd.RELATIONADDRESSID = RELATIONADDRESSID.Get(context)
            End If
            If (ADDADDRESS.Expression IsNot Nothing) Then
                fd.ADDADDRESS = ADDADDRESS.Get(context)
            End If
            If (EDITADDRESS.Expression IsNot Nothing) Then
                fd.EDITADDRESS = EDITADDRESS.Get(context)
            End If
            If (ADDRESSTYPECODEID.Expression IsNot Nothing) Then
                fd.ADDRESSTYPECODEID = ADDRESSTYPECODEID.Get(context)
            End If
            If (ADDRESSBLOCK.Expression IsNot Nothing) Then
                fd.ADDRESSBLOCK = ADDRESSBLOCK.Get(context)
            End If
            If (CITY.Expression IsNot Nothing) Then
                fd.CITY = CITY.Get(context)
            End If
            If (STATEID.Expression IsNot Nothing) Then
                fd.STATEID = STATEID.Get(context)
            End If
            If (POSTCODE.Expression IsNot Nothing) Then
                fd.POSTCODE = POSTCODE.Get(context)
            End If
            If (COUNTRYID.Expression IsNot Nothing) Then
                fd.COUNTRYID = COUNTRYID.Get(context)
            End If
            If (CART.Expression IsNot Nothing) Then
                fd.CART = CART.Get(context)
            End If
            If (DPC.Expression IsNot Nothing) Then
                fd.DPC = DPC.Get(context)
            End If
            If (LOT.Expression IsNot Nothing) Then
                fd.LOT = LOT.Get(context)
            End If
            If (STARTDATE.Expression IsNot Nothing) Then
                fd.STARTDATE = STARTDATE.Get(context)
            End If
            If (ENDDATE.Expression IsNot Nothing) Then
                fd.ENDDATE = ENDDATE.Get(context)
            End If
            ' Only the declaration uses brackets; reading and writing go through the same escaped
            ' name on both sides.
            If ([PRIMARY].Expression IsNot Nothing) Then
                fd.[PRIMARY] = [PRIMARY].Get(context)
            End If
            If (DONOTMAIL.Expression IsNot Nothing) Then
                fd.DONOTMAIL = DONOTMAIL.Get(context)
            End If
            If (UPDATEMATCHINGSPOUSEADDRESSES.Expression IsNot Nothing) Then
                fd.UPDATEMATCHINGSPOUSEADDRESSES = UPDATEMATCHINGSPOUSEADDRESSES.Get(context)
            End If
            If (OMITFROMVALIDATION.Expression IsNot Nothing) Then
                fd.OMITFROMVALIDATION = OMITFROMVALIDATION.Get(context)
            End If
            If (COUNTYCODEID.Expression IsNot Nothing) Then
                fd.COUNTYCODEID = COUNTYCODEID.Get(context)
            End If
            If (CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing) Then
                fd.CONGRESSIONALDISTRICTCODEID = CONGRESSIONALDISTRICTCODEID.Get(context)
            End If
            If (STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing) Then
                fd.STATEHOUSEDISTRICTCODEID = STATEHOUSEDISTRICTCODEID.Get(context)
            End If
            If (STATESENATEDISTRICTCODEID.Expression IsNot Nothing) Then
                fd.STATESENATEDISTRICTCODEID = STATESENATEDISTRICTCODEID.Get(context)
            End If
            If (LOCALPRECINCTCODEID.Expression IsNot Nothing) Then
                fd.LOCALPRECINCTCODEID = LOCALPRECINCTCODEID.Get(context)
            End If
            If (INFOSOURCECODEID.Expression IsNot Nothing) Then
                fd.INFOSOURCECODEID = INFOSOURCECODEID.Get(context)
            End If
            If (REGIONCODEID.Expression IsNot Nothing) Then
                fd.REGIONCODEID = REGIONCODEID.Get(context)
            End If
            If (LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing) Then
                fd.LASTVALIDATIONATTEMPTDATE = LASTVALIDATIONATTEMPTDATE.Get(context)
            End If
            If (VALIDATIONMESSAGE.Expression IsNot Nothing) Then
                fd.VALIDATIONMESSAGE = VALIDATIONMESSAGE.Get(context)
            End If
            ' CERTIFICATIONDATA is an integer passed through without any range check, so whatever
            ' the bound expression yields, including Nothing, reaches the data object.
            If (CERTIFICATIONDATA.Expression IsNot Nothing) Then
                fd.CERTIFICATIONDATA = CERTIFICATIONDATA.Get(context)
            End If
            ' UPDATECONTACTS is the last field copied; fields that have no argument on this
            ' activity are never touched by this method.
            If (UPDATECONTACTS.Expression IsNot Nothing) Then
                fd.UPDATECONTACTS = UPDATECONTACTS.Get(context)
            End If

        End Sub

        ''' <summary>
        ''' The context parameter is not used here. The result depends only on provider and
        ''' recordId, which are handed on exactly as given, with no check for an empty or missing
        ''' identifier.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTec.WebAPI.DorveTecWebServiceProvider, recordId As String) As RelationshipIndividualToOrganizationEditForm2Data

            ' The Global qualification is needed because, inside this class, the short name
            ' resolves to the activity itself. The activity shares its name with the web API
            ' client class that holds LoadData.
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipIndividualToOrganizationEditForm2.LoadData(provider, recordId)

        End Function

        ''' <summary>
        ''' The three catalog spec properties return constants that identify this form. They play no
        ''' part in loading data or assigning field values in this class.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Relationship Individual to Organization Edit Form 2"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This form is used for editing an individual to organization relationship record."
            End Get
        End Property


        ''' <summary>
        ''' The record type string is a fixed label, "Relationship". Callers that compare it must
        ''' match this exact text, including its case.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Relationship"
            End Get
        End Property
    End Class
    
End Namespace
