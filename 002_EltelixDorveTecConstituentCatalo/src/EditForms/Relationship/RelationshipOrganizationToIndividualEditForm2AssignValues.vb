Option Strict Off
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Relationship
''' <summary>
'''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),
 ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RelationshipOrganizationToIndividualEditForm2 (Assign Values)")>
Public NotInheritable Class RelationshipOrganizationToIndividualEditForm2AssignValues
    Inherits FormDataAssignValues(Of RelationshipOrganizationToIndividualEditForm2Data)

    ''' <summary>
    '''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
    ''' </summary>
    Public Property RECIPROCALTYPECODEID As InArgument(Of Global.System.Nullable(Of Guid))
    ''' <summary>
    '''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
    ''' </summary>
    Public Property RELATIONSHIPTYPECODEID As InArgument(Of Global.System.Nullable(Of Guid))
    ''' <summary>
    '''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
    ''' </summary>
    Public Property RELATIONSHIPSTARTDATE As InArgument(Of Global.System.Nullable(Of DateTime))
    ''' <summary>
    '''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
    ''' </summary>
    Public Property RELATIONSHIPENDDATE As InArgument(Of Global.System.Nullable(Of DateTime))
    ''' <summary>
    '''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
    ''' </summary>
    Public Property ISCONTACT As InArgument(Of Global.System.Nullable(Of Boolean))
    ''' <summary>
    '''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
    ''' </summary>
    Public Property ISPRIMARYCONTACT As InArgument(Of Global.System.Nullable(Of Boolean))
    ''' <summary>
    '''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
    ''' </summary>
    Public Property CONTACTTYPECODEID As InArgument(Of Global.System.Nullable(Of Guid))
    ''' <summary>
    '''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
    ''' </summary>
    Public Property POSITION As InArgument(Of String)
    ''' <summary>
    '''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
    ''' </summary>
    Public Property ISPRIMARYBUSINESS As InArgument(Of Global.System.Nullable(Of Boolean))
    ''' <summary>
    '''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
    ''' </summary>
    Public Property ISMATCHINGGIFTRELATIONSHIP As InArgument(Of Global.System.Nullable(Of Boolean))
    ''' <summary>
    '''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
    ''' </summary>
    Public Property RELATIONADDRESSID As InArgument(Of Global.System.Nullable(Of Guid))
    ''' <summary>
    '''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
    ''' </summary>
    Public Property ADDADDRESS As InArgument(Of Global.System.Nullable(Of Boolean))
    ''' <summary>
    '''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
    ''' </summary>
    Public Property EDITADDRESS As InArgument(Of Global.System.Nullable(Of Boolean))
    ''' <summary>
    '''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
    ''' </summary>
    Public Property ADDRESSTYPECODEID As InArgument(Of Global.System.Nullable(Of Guid))
    ''' <summary>
    '''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
    ''' </summary>
    Public Property ADDRESSBLOCK As InArgument(Of String)
    ''' <summary>
    '''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
    ''' </summary>
    Public Property CITY As InArgument(Of String)
    ''' <summary>
    '''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
    ''' </summary>
    Public Property STATEID As InArgument(Of Global.System.Nullable(Of Guid))
    ''' <summary>
    '''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
    ''' </summary>
    Public Property POSTCODE As InArgument(Of String)
    ''' <summary>
    '''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
    ''' </summary>
    Public Property COUNTRYID As InArgument(Of Global.System.Nullable(Of Guid))
    ''' <summary>
    '''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
    ''' </summary>
    Public Property CART As InArgument(Of String)
    ''' <summary>
    '''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
    ''' </summary>
    Public Property DPC As InArgument(Of String)
    ''' <summary>
    '''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
    ''' </summary>
    Public Property LOT As InArgument(Of String)
    ''' <summary>
    '''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
    ''' </summary>
    Public Property STARTDATE As InArgument(Of MonthDay)
    ''' <summary>
    '''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
    ''' </summary>
    Public Property ENDDATE As InArgument(Of MonthDay)
    ''' <summary>
    '''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
    ''' </summary>
    Public Property PRIMARY As InArgument(Of Global.System.Nullable(Of Boolean))
    ''' <summary>
    '''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
    ''' </summary>
    Public Property DONOTMAIL As InArgument(Of Global.System.Nullable(Of Boolean))
    ''' <summary>
    '''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
    ''' </summary>
    Public Property UPDATEMATCHINGSPOUSEADDRESSES As InArgument(Of Global.System.Nullable(Of Boolean))
    ''' <summary>
    '''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
    ''' </summary>
    Public Property OMITFROMVALIDATION As InArgument(Of Global.System.Nullable(Of Boolean))
    ''' <summary>
    '''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
    ''' </summary>
    Public Property COUNTYCODEID As InArgument(Of Global.System.Nullable(Of Guid))
    ''' <summary>
    '''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
    ''' </summary>
    Public Property CONGRESSIONALDISTRICTCODEID As InArgument(Of Global.System.Nullable(Of Guid))
    ''' <summary>
    '''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
    ''' </summary>
    Public Property STATEHOUSEDISTRICTCODEID As InArgument(Of Global.System.Nullable(Of Guid))
    ''' <summary>
    '''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
    ''' </summary>
    Public Property STATESENATEDISTRICTCODEID As InArgument(Of Global.System.Nullable(Of Guid))
    ''' <summary>
    '''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
    ''' </summary>
    Public Property LOCALPRECINCTCODEID As InArgument(Of Global.System.Nullable(Of Guid))
    ''' <summary>
    '''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
    ''' </summary>
    Public Property INFOSOURCECODEID As InArgument(Of Global.System.Nullable(Of Guid))
    ''' <summary>
    '''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
    ''' </summary>
    Public Property REGIONCODEID As InArgument(Of Global.System.Nullable(Of Guid))
    ''' <summary>
    '''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
    ''' </summary>
    Public Property LASTVALIDATIONATTEMPTDATE As InArgument(Of Global.System.Nullable(Of DateTime))
    ''' <summary>
    '''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
    ''' </summary>
    Public Property VALIDATIONMESSAGE As InArgument(Of String)
    ''' <summary>
    '''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
    ''' </summary>
    Public Property CERTIFICATIONDATA As InArgument(Of Global.System.Nullable(Of Integer))
    ''' <summary>
    '''  Sets values on a RelationshipOrganizationToIndividualEditForm2Data form data instance.
    ''' </summary>
    Public Property UPDATECONTACTS As InArgument(Of Global.System.Nullable(Of Boolean))

    ''' <summary>
    '''  Assigns values to the data form data object.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As RelationshipOrganizationToIndividualEditForm2Data)
        ' Reused for each argument in turn. It only holds that argument's bound expression, so
        ' every block below runs the same test.
        Dim a As System.Activities.Activity
        ' An argument with no expression was never bound in the workflow, and its field keeps the
        ' value the form data already holds. Testing Expression instead of the value separates
        ' "not supplied" from "supplied as Nothing": a bound expression that yields Nothing still
        ' overwrites the field with Nothing. For example, if a workflow binds only ISCONTACT and
        ' POSITION, only those two of the thirty-nine fields change and the other thirty-seven
        ' keep their loaded values.
        a = Me.RECIPROCALTYPECODEID.Expression
        If (a IsNot Nothing) Then
            ' Get must be called with the context of the running activity, so the value is read
            ' here during execution and not when the workflow is built. A Nothing result clears
            ' the code ID, and no default is put in its place.
            fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
        End If
        a = Me.RELATIONSHIPTYPECODEID.Expression
        If (a IsNot Nothing) Then
            fd.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context)
        End If
        a = Me.RELATIONSHIPSTARTDATE.Expression
        If (a IsNot Nothing) Then
            fd.RELATIONSHIPSTARTDATE = RELATIONSHIPSTARTDATE.Get(context)
        End If
        a = Me.RELATIONSHIPENDDATE.Expression
        If (a IsNot Nothing) Then
            fd.RELATIONSHIPENDDATE = RELATIONSHIPENDDATE.Get(context)
        End If
        a = Me.ISCONTACT.Expression
        If (a IsNot Nothing) Then
            ' ISCONTACT, ISPRIMARYCONTACT and CONTACTTYPECODEID are set independently. Binding
            ' ISPRIMARYCONTACT alone does not touch ISCONTACT, and nothing here checks that they
            ' agree.
            fd.ISCONTACT = ISCONTACT.Get(context)
        End If
        a = Me.ISPRIMARYCONTACT.Expression
        If (a IsNot Nothing) Then
            fd.ISPRIMARYCONTACT = ISPRIMARYCONTACT.Get(context)
        End If
        a = Me.CONTACTTYPECODEID.Expression
        If (a IsNot Nothing) Then
            fd.CONTACTTYPECODEID = CONTACTTYPECODEID.Get(context)
        End If
        a = Me.POSITION.Expression
        If (a IsNot Nothing) Then
            ' String arguments are assigned exactly as evaluated. An empty string stays empty and
            ' is not turned into Nothing, and no trimming happens here.
            fd.POSITION = POSITION.Get(context)
        End If
        a = Me.ISPRIMARYBUSINESS.Expression
        If (a IsNot Nothing) Then
            fd.ISPRIMARYBUSINESS = ISPRIMARYBUSINESS.Get(context)
        End If
        a = Me.ISMATCHINGGIFTRELATIONSHIP.Expression
        If (a IsNot Nothing) Then
            fd.ISMATCHINGGIFTRELATIONSHIP = ISMATCHINGGIFTRELATIONSHIP.Get(context)
        End If
        ' RELATIONADDRESSID, ADDADDRESS and EDITADDRESS are copied separately, and nothing here
        ' checks that they fit together. A workflow that binds one of them leaves the other two as
        ' loaded.
        a = Me.RELATIONADDRESSID.Expression
        If (a IsNot Nothing) Then
            fd.RELATIONADDRESSID = RELATIONADDRESSID.Get(context)
        End If
        a = Me.ADDADDRESS.Expression
        If (a IsNot Nothing) Then
            fd.ADDADDRESS = ADDADDRESS.Get(context)
        End If
        a = Me.EDITADDRESS.Expression
        If (a IsNot Nothing) Then
            fd.EDITADDRESS = EDITADDRESS.Get(context)
        End If
        a = Me.ADDRESSTYPECODEID.Expression
        If (a IsNot Nothing) Then
            fd.ADDRESSTYPECODEID = ADDRESSTYPECODEID.Get(context)
        End If
        a = Me.ADDRESSBLOCK.Expression
        If (a IsNot Nothing) Then
            ' The address text fields below are each copied only when bound. Changing CITY alone
            ' does not clear or recompute STATEID, POSTCODE or COUNTRYID.
            fd.ADDRESSBLOCK = ADDRESSBLOCK.Get(context)
        End If
        a = Me.CITY.Expression
        If (a IsNot Nothing) Then
            fd.CITY = CITY.Get(context)
        End If
        a = Me.STATEID.Expression
        If (a IsNot Nothing) Then
            fd.STATEID = STATEID.Get(context)
        End If
        a = Me.POSTCODE.Expression
        If (a IsNot Nothing) Then
            fd.POSTCODE = POSTCODE.Get(context)
        End If
        a = Me.COUNTRYID.Expression
        If (a IsNot Nothing) Then
            fd.COUNTRYID = COUNTRYID.Get(context)
        End If
        a = Me.CART.Expression
        If (a IsNot Nothing) Then
            fd.CART = CART.Get(context)
        End If
        a = Me.DPC.Expression
        If (a IsNot Nothing) Then
            fd.DPC = DPC.Get(context)
        End If
        a = Me.LOT.Expression
        If (a IsNot Nothing) Then
            fd.LOT = LOT.Get(context)
        End If
        ' STARTDATE and ENDDATE are MonthDay values, separate from the DateTime
        ' RELATIONSHIPSTARTDATE and RELATIONSHIPENDDATE above. The two pairs are set independently
        ' and never compared here, so an end before a start is not caught in this method.
        a = Me.STARTDATE.Expression
        If (a IsNot Nothing) Then
            fd.STARTDATE = STARTDATE.Get(context)
        End If
        a = Me.ENDDATE.Expression
        If (a IsNot Nothing) Then
            fd.ENDDATE = ENDDATE.Get(context)
        End If
        ' PRIMARY and DONOTMAIL follow the same rule: when they are bound, Nothing replaces a
        ' stored True or False.
        a = Me.PRIMARY.Expression
        If (a IsNot Nothing) Then
            fd.PRIMARY = PRIMARY.Get(context)
        End If
        a = Me.DONOTMAIL.Expression
        If (a IsNot Nothing) Then
            fd.DONOTMAIL = DONOTMAIL.Get(context)
        End If
        a = Me.UPDATEMATCHINGSPOUSEADDRESSES.Expression
        If (a IsNot Nothing) Then
            fd.UPDATEMATCHINGSPOUSEADDRESSES = UPDATEMATCHINGSPOUSEADDRESSES.Get(context)
        End If
        ' Setting OMITFROMVALIDATION does not set or clear LASTVALIDATIONATTEMPTDATE,
        ' VALIDATIONMESSAGE or CERTIFICATIONDATA. Those fields change only when they are bound
        ' themselves.
        a = Me.OMITFROMVALIDATION.Expression
        If (a IsNot Nothing) Then
            fd.OMITFROMVALIDATION = OMITFROMVALIDATION.Get(context)
        End If
        ' The district, precinct, source and region code IDs are not derived from the address
        ' fields in this method. Each one changes only when its own argument is bound.
        a = Me.COUNTYCODEID.Expression
        If (a IsNot Nothing) Then
            fd.COUNTYCODEID = COUNTYCODEID.Get(context)
        End If
        a = Me.CONGRESSIONALDISTRICTCODEID.Expression
        If (a IsNot Nothing) Then
            fd.CONGRESSIONALDISTRICTCODEID = CONGRESSIONALDISTRICTCODEID.Get(context)
        End If
        a = Me.STATEHOUSEDISTRICTCODEID.Expression
        If (a IsNot Nothing) Then
            fd.STATEHOUSEDISTRICTCODEID = STATEHOUSEDISTRICTCODEID.Get(context)
        End If
        a = Me.STATESENATEDISTRICTCODEID.Expression
        If (a IsNot Nothing) Then
            fd.STATESENATEDISTRICTCODEID = STATESENATEDISTRICTCODEID.Get(context)
        End If
        a = Me.LOCALPRECINCTCODEID.Expression
        If (a IsNot Nothing) Then
            fd.LOCALPRECINCTCODEID = LOCALPRECINCTCODEID.Get(context)
        End If
        a = Me.INFOSOURCECODEID.Expression
        If (a IsNot Nothing) Then
            fd.INFOSOURCECODEID = INFOSOURCECODEID.Get(context)
        End If
        a = Me.REGIONCODEID.Expression
        If (a IsNot Nothing) Then
            fd.REGIONCODEID = REGIONCODEID.Get(context)
        End If
        a = Me.LASTVALIDATIONATTEMPTDATE.Expression
        If (a IsNot Nothing) Then
            fd.LASTVALIDATIONATTEMPTDATE = LASTVALIDATIONATTEMPTDATE.Get(context)
        End If
        a = Me.VALIDATIONMESSAGE.Expression
        If (a IsNot Nothing) Then
            fd.VALIDATIONMESSAGE = VALIDATIONMESSAGE.Get(context)
        End If
        a = Me.CERTIFICATIONDATA.Expression
        If (a IsNot Nothing) Then
            ' CERTIFICATIONDATA is passed through as a nullable Integer with no range check in
            ' this method.
            fd.CERTIFICATIONDATA = CERTIFICATIONDATA.Get(context)
        End If
        ' This is the last block. A new argument property has no effect on the form data until a
        ' matching Expression test and assignment are added in this method.
        a = Me.UPDATECONTACTS.Expression
        If (a IsNot Nothing) Then
            fd.UPDATECONTACTS = UPDATECONTACTS.Get(context)
        End If
    End Sub

End Class
End Namespace
