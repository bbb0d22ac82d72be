' Workflow activity that copies values supplied in a workflow into an existing
' AddressEditForm2Data instance, field by field. Each public InArgument property matches one field
' of the form data and is evaluated against the running activity's context. The base
' FormDataAssignValues class hands the form data object to AssignValuesToFormData, which writes
' into it in place. Only arguments that were given an expression are copied, so the same activity
' can update a few fields while leaving the rest as they were.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Namespace EditForms.Address
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "AddressEditForm2 (Assign Values)")> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class AddressEditForm2AssignValues
         Inherits FormDataAssignValues(Of AddressEditForm2Data)

        ''' <summary>
        ''' Each property has the same name and value type as its AddressEditForm2Data field. The
        ''' Nullable(Of ...) types let a bound expression deliberately write Nothing into the field.
        ''' </summary>
        Public Property ADDRESSTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property ADDRESSBLOCK As InArgument(Of String)

        Public Property CITY As InArgument(Of String)

        Public Property STATEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property POSTCODE As InArgument(Of String)

        Public Property COUNTRYID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property CART As InArgument(Of String)

        Public Property DPC As InArgument(Of String)

        Public Property LOT As InArgument(Of String)

        ''' <summary>
        ''' STARTDATE and ENDDATE carry MonthDay values, not full dates, and are copied to the form
        ''' data unchanged.
        ''' </summary>
        Public Property STARTDATE As InArgument(Of MonthDay)

        Public Property ENDDATE As InArgument(Of MonthDay)

        Public Property [PRIMARY] As InArgument(Of System.Nullable(Of Boolean))

        Public Property DONOTMAIL As InArgument(Of System.Nullable(Of Boolean))

        Public Property UPDATEMATCHINGSPOUSEADDRESSES As InArgument(Of System.Nullable(Of Boolean))

        Public Property OMITFROMVALIDATION As InArgument(Of System.Nullable(Of Boolean))

        Public Property COUNTYCODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property CONGRESSIONALDISTRICTCODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property STATEHOUSEDISTRICTCODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property STATESENATEDISTRICTCODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property LOCALPRECINCTCODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property INFOSOURCECODEID As InArgument(Of System.Nullable(Of System.Guid))

        Public Property REGIONCODEID As InArgument(Of System.Nullable(Of System.Guid))

        ''' <summary>
        ''' Unlike STARTDATE and ENDDATE, this is a full Date, made nullable so a bound expression
        ''' can clear it.
        ''' </summary>
        Public Property LASTVALIDATIONATTEMPTDATE As InArgument(Of System.Nullable(Of Date))

        Public Property VALIDATIONMESSAGE As InArgument(Of String)

        Public Property CERTIFICATIONDATA As InArgument(Of System.Nullable(Of Integer))

        Public Property UPDATECONTACTS As InArgument(Of System.Nullable(Of Boolean))

        ''' <summary>
        ''' Runs when the activity executes, with fd being the form data object supplied by the base
        ''' class. The guards are independent and never read fd, so their order has no effect on the
        ''' result. Example: if only CITY is bound, to an expression yielding "Springfield", fd.CITY
        ''' becomes "Springfield" and every other field keeps its previous value.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As AddressEditForm2Data)
            ' A null Expression means no value was bound to this argument, so the field is skipped
            ' rather than overwritten. A bound expression that evaluates to Nothing still runs the
            ' assignment and clears the field, which is how "leave unchanged" differs from "set
            ' empty".
            If Me.ADDRESSTYPECODEID.Expression IsNot Nothing Then
                fd.ADDRESSTYPECODEID = ADDRESSTYPECODEID.Get(context)
            End If

            If Me.ADDRESSBLOCK.Expression IsNot Nothing Then
                fd.ADDRESSBLOCK = ADDRESSBLOCK.Get(context)
            End If

            If Me.CITY.Expression IsNot Nothing Then
                fd.CITY = CITY.Get(context)
            End If

            If Me.STATEID.Expression IsNot Nothing Then
                fd.STATEID = STATEID.Get(context)
            End If

            If Me.POSTCODE.Expression IsNot Nothing Then
                fd.POSTCODE = POSTCODE.Get(context)
            End If

            If Me.COUNTRYID.Expression IsNot Nothing Then
                fd.COUNTRYID = COUNTRYID.Get(context)
            End If

            If Me.CART.Expression IsNot Nothing Then
                fd.CART = CART.Get(context)
            End If

            If Me.DPC.Expression IsNot Nothing Then
                fd.DPC = DPC.Get(context)
            End If

            If Me.LOT.Expression IsNot Nothing Then
                fd.LOT = LOT.Get(context)
            End If

            ' Same rule for the MonthDay pair. An unbound ENDDATE leaves the existing end date in
            ' place even when STARTDATE is changed, so the two are never forced to move together.
            If Me.STARTDATE.Expression IsNot Nothing Then
                fd.STARTDATE = STARTDATE.Get(context)
            End If

            If Me.ENDDATE.Expression IsNot Nothing Then
                fd.ENDDATE = ENDDATE.Get(context)
            End If

            ' A Nullable(Of Boolean) flag has three outcomes: unbound keeps the old value, while a
            ' bound expression can write True, False or Nothing.
            If Me.[PRIMARY].Expression IsNot Nothing Then
                fd.[PRIMARY] = [PRIMARY].Get(context)
            End If

            If Me.DONOTMAIL.Expression IsNot Nothing Then
                fd.DONOTMAIL = DONOTMAIL.Get(context)
            End If

            If Me.UPDATEMATCHINGSPOUSEADDRESSES.Expression IsNot Nothing Then
                fd.UPDATEMATCHINGSPOUSEADDRESSES = UPDATEMATCHINGSPOUSEADDRESSES.Get(context)
            End If

            If Me.OMITFROMVALIDATION.Expression IsNot Nothing Then
                fd.OMITFROMVALIDATION = OMITFROMVALIDATION.Get(context)
            End If

            If Me.COUNTYCODEID.Expression IsNot Nothing Then
                fd.COUNTYCODEID = COUNTYCODEID.Get(context)
            End If

            If Me.CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then
                fd.CONGRESSIONALDISTRICTCODEID = CONGRESSIONALDISTRICTCODEID.Get(context)
            End If

            If Me.STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing Then
                fd.STATEHOUSEDISTRICTCODEID = STATEHOUSEDISTRICTCODEID.Get(context)
            End If

            If Me.STATESENATEDISTRICTCODEID.Expression IsNot Nothing Then
                fd.STATESENATEDISTRICTCODEID = STATESENATEDISTRICTCODEID.Get(context)
            End If

            If Me.LOCALPRECINCTCODEID.Expression IsNot Nothing Then
                fd.LOCALPRECINCTCODEID = LOCALPRECINCTCODEID.Get(context)
            End If

            If Me.INFOSOURCECODEID.Expression IsNot Nothing Then
                fd.INFOSOURCECODEID = INFOSOURCECODEID.Get(context)
            End If

            If Me.REGIONCODEID.Expression IsNot Nothing Then
                fd.REGIONCODEID = REGIONCODEID.Get(context)
            End If

            If Me.LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then
                fd.LASTVALIDATIONATTEMPTDATE = LASTVALIDATIONATTEMPTDATE.Get(context)
            End If

            If Me.VALIDATIONMESSAGE.Expression IsNot Nothing Then
                fd.VALIDATIONMESSAGE = VALIDATIONMESSAGE.Get(context)
            End If

            ' CERTIFICATIONDATA is copied as a nullable Integer with no range check here, so any
            ' value the expression yields, including Nothing, reaches the form data.
            If Me.CERTIFICATIONDATA.Expression IsNot Nothing Then
                fd.CERTIFICATIONDATA = CERTIFICATIONDATA.Get(context)
            End If

            ' This is the last assignment and nothing follows it, so fd is left holding the mix of
            ' old and newly bound values for whatever the base class does with it next.
            If Me.UPDATECONTACTS.Expression IsNot Nothing Then
                fd.UPDATECONTACTS = UPDATECONTACTS.Get(context)
            End If
        End Sub

    End Class

End Namespace
