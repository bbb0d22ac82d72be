Option Infer Off

Imports System
Imports System.Activities

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.Relationship

    ''' <summary>Assigns values to properties on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "IndividualRecordToOrganizationRelationshipAddDataForm (Assign Values)")> _
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class IndividualRecordToOrganizationRelationshipAddDataFormAssignValues
        Inherits FormDataAssignValues(Of IndividualRecordToOrganizationRelationshipAddDataFormData)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property RECIPROCALCONSTITUENTID As InArgument(Of Guid?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property RECIPROCALTYPECODEID As InArgument(Of Guid?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property RELATIONSHIPTYPECODEID As InArgument(Of Guid?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property ISCONTACT As InArgument(Of Boolean?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property ISPRIMARYCONTACT As InArgument(Of Boolean?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property CONTACTTYPECODEID As InArgument(Of Guid?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property RELATIONSHIPSTARTDATE As InArgument(Of DateTime?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property RELATIONSHIPENDDATE As InArgument(Of DateTime?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property POSITION As InArgument(Of String)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property ISPRIMARYBUSINESS As InArgument(Of Boolean?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property ADDADDRESS As InArgument(Of Boolean?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property ADDRESSTYPECODEID As InArgument(Of Guid?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property ADDRESSBLOCK As InArgument(Of String)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property CITY As InArgument(Of String)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property STATEID As InArgument(Of Guid?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property POSTCODE As InArgument(Of String)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property COUNTRYID As InArgument(Of Guid?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property DONOTMAIL As InArgument(Of Boolean?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property CART As InArgument(Of String)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property LOT As InArgument(Of String)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property DPC As InArgument(Of String)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property STARTDATE As InArgument(Of MonthDay)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property ENDDATE As InArgument(Of MonthDay)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property PRIMARY As InArgument(Of Boolean?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property UPDATEMATCHINGSPOUSEADDRESSES As InArgument(Of Boolean?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property OMITFROMVALIDATION As InArgument(Of Boolean?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property COUNTYCODEID As InArgument(Of Guid?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property CONGRESSIONALDISTRICTCODEID As InArgument(Of Guid?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property STATEHOUSEDISTRICTCODEID As InArgument(Of Guid?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property STATESENATEDISTRICTCODEID As InArgument(Of Guid?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property LOCALPRECINCTCODEID As InArgument(Of Guid?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property INFOSOURCECODEID As InArgument(Of Guid?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property REGIONCODEID As InArgument(Of Guid?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property LASTVALIDATIONATTEMPTDATE As InArgument(Of DateTime?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property VALIDATIONMESSAGE As InArgument(Of String)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property CERTIFICATIONDATA As InArgument(Of Integer?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property DONOTMAILREASONCODEID As InArgument(Of Guid?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property JOBCATEGORYCODEID As InArgument(Of Guid?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property REPLACERELATIONSHIP As InArgument(Of Boolean?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property REPLACEMENTRELATIONSHIPID As InArgument(Of Guid?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property INFOSOURCECOMMENTS As InArgument(Of String)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property COMMENTS As InArgument(Of String)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property ADDPHONE As InArgument(Of Boolean?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property PHONETYPECODEID As InArgument(Of Guid?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property NUMBER As InArgument(Of String)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property PHONECOUNTRYID As InArgument(Of Guid?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property PHONESTARTTIME As InArgument(Of HourMinute)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property PHONEENDTIME As InArgument(Of HourMinute)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property PHONESTARTDATE As InArgument(Of DateTime?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property PHONEPRIMARY As InArgument(Of Boolean?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property DONOTCALL As InArgument(Of Boolean?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property DONOTCALLREASONCODEID As InArgument(Of Guid?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property PHONEISCONFIDENTIAL As InArgument(Of Boolean?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property PHONEINFOSOURCECODEID As InArgument(Of Guid?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property PHONEINFOSOURCECOMMENTS As InArgument(Of String)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property ADDEMAILADDRESS As InArgument(Of Boolean?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property EMAILADDRESSTYPECODEID As InArgument(Of Guid?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property EMAILADDRESS As InArgument(Of String)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property EMAILADDRESSPRIMARY As InArgument(Of Boolean?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property DONOTEMAIL As InArgument(Of Boolean?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property EMAILADDRESSINFOSOURCECODEID As InArgument(Of Guid?)

        ''' <summary>Assign values to this property if you want to assign a value to the this property on the IndividualRecordToOrganizationRelationshipAddDataFormData.</summary>
        Public Property EMAILADDRESSINFOSOURCECOMMENTS As InArgument(Of String)

        ''' <summary>
        ''' Copies workflow arguments onto the form data passed in by the base class. Each of the 62
        ''' lines below follows one rule: a field is written only when its argument has an
        ''' expression bound to it. An argument with no expression counts as not supplied, and the
        ''' field keeps whatever value fd already holds. A bound expression that evaluates to
        ''' Nothing does overwrite, so a workflow can clear a field on purpose. For example, binding
        ''' only CITY and POSTCODE changes exactly those two fields and leaves the other 60 as they
        ''' were. No line reads a field of fd back, so no line depends on the value another line
        ''' wrote.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As IndividualRecordToOrganizationRelationshipAddDataFormData)

            ' The test is on Expression, not on the value returned by Get. A value test would
            ' treat "bound to Nothing" the same as "not bound", and a workflow could no longer
            ' clear a field by binding an empty value. Get is called only when the test passes, so
            ' an unbound argument is never evaluated here.
            If RECIPROCALCONSTITUENTID.Expression IsNot Nothing Then fd.RECIPROCALCONSTITUENTID = RECIPROCALCONSTITUENTID.Get(context)
            If RECIPROCALTYPECODEID.Expression IsNot Nothing Then fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
            If RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then fd.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context)
            ' The flags are Boolean?. A bound expression that yields Nothing leaves the field
            ' Nothing rather than False. Only a bound True or False sets a definite value.
            If ISCONTACT.Expression IsNot Nothing Then fd.ISCONTACT = ISCONTACT.Get(context)
            If ISPRIMARYCONTACT.Expression IsNot Nothing Then fd.ISPRIMARYCONTACT = ISPRIMARYCONTACT.Get(context)
            If CONTACTTYPECODEID.Expression IsNot Nothing Then fd.CONTACTTYPECODEID = CONTACTTYPECODEID.Get(context)
            ' The start and end dates are copied separately, with no comparison between them. An
            ' end date earlier than the start date passes through this step unchanged.
            If RELATIONSHIPSTARTDATE.Expression IsNot Nothing Then fd.RELATIONSHIPSTARTDATE = RELATIONSHIPSTARTDATE.Get(context)
            If RELATIONSHIPENDDATE.Expression IsNot Nothing Then fd.RELATIONSHIPENDDATE = RELATIONSHIPENDDATE.Get(context)
            If POSITION.Expression IsNot Nothing Then fd.POSITION = POSITION.Get(context)
            If ISPRIMARYBUSINESS.Expression IsNot Nothing Then fd.ISPRIMARYBUSINESS = ISPRIMARYBUSINESS.Get(context)
            ' ADDADDRESS is copied like any other field. This method does not use it to decide
            ' whether the address fields that follow are written. Binding CITY while ADDADDRESS is
            ' unbound or False still sets CITY on fd.
            If ADDADDRESS.Expression IsNot Nothing Then fd.ADDADDRESS = ADDADDRESS.Get(context)
            If ADDRESSTYPECODEID.Expression IsNot Nothing Then fd.ADDRESSTYPECODEID = ADDRESSTYPECODEID.Get(context)
            If ADDRESSBLOCK.Expression IsNot Nothing Then fd.ADDRESSBLOCK = ADDRESSBLOCK.Get(context)
            If CITY.Expression IsNot Nothing Then fd.CITY = CITY.Get(context)
            If STATEID.Expression IsNot Nothing Then fd.STATEID = STATEID.Get(context)
            If POSTCODE.Expression IsNot Nothing Then fd.POSTCODE = POSTCODE.Get(context)
            If COUNTRYID.Expression IsNot Nothing Then fd.COUNTRYID = COUNTRYID.Get(context)
            If DONOTMAIL.Expression IsNot Nothing Then fd.DONOTMAIL = DONOTMAIL.Get(context)
            If CART.Expression IsNot Nothing Then fd.CART = CART.Get(context)
            If LOT.Expression IsNot Nothing Then fd.LOT = LOT.Get(context)
            If DPC.Expression IsNot Nothing Then fd.DPC = DPC.Get(context)
            ' These are separate fields from RELATIONSHIPSTARTDATE and RELATIONSHIPENDDATE. They
            ' take MonthDay rather than DateTime?, so a relationship date cannot be bound here
            ' without converting it first.
            If STARTDATE.Expression IsNot Nothing Then fd.STARTDATE = STARTDATE.Get(context)
            If ENDDATE.Expression IsNot Nothing Then fd.ENDDATE = ENDDATE.Get(context)
            If PRIMARY.Expression IsNot Nothing Then fd.PRIMARY = PRIMARY.Get(context)
            If UPDATEMATCHINGSPOUSEADDRESSES.Expression IsNot Nothing Then fd.UPDATEMATCHINGSPOUSEADDRESSES = UPDATEMATCHINGSPOUSEADDRESSES.Get(context)
            If OMITFROMVALIDATION.Expression IsNot Nothing Then fd.OMITFROMVALIDATION = OMITFROMVALIDATION.Get(context)
            If COUNTYCODEID.Expression IsNot Nothing Then fd.COUNTYCODEID = COUNTYCODEID.Get(context)
            If CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then fd.CONGRESSIONALDISTRICTCODEID = CONGRESSIONALDISTRICTCODEID.Get(context)
            If STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing Then fd.STATEHOUSEDISTRICTCODEID = STATEHOUSEDISTRICTCODEID.Get(context)
            If STATESENATEDISTRICTCODEID.Expression IsNot Nothing Then fd.STATESENATEDISTRICTCODEID = STATESENATEDISTRICTCODEID.Get(context)
            If LOCALPRECINCTCODEID.Expression IsNot Nothing Then fd.LOCALPRECINCTCODEID = LOCALPRECINCTCODEID.Get(context)
            If INFOSOURCECODEID.Expression IsNot Nothing Then fd.INFOSOURCECODEID = INFOSOURCECODEID.Get(context)
            If REGIONCODEID.Expression IsNot Nothing Then fd.REGIONCODEID = REGIONCODEID.Get(context)
            ' The validation fields are copied exactly as supplied. This step neither computes nor
            ' checks LASTVALIDATIONATTEMPTDATE, VALIDATIONMESSAGE or CERTIFICATIONDATA.
            If LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then fd.LASTVALIDATIONATTEMPTDATE = LASTVALIDATIONATTEMPTDATE.Get(context)
            If VALIDATIONMESSAGE.Expression IsNot Nothing Then fd.VALIDATIONMESSAGE = VALIDATIONMESSAGE.Get(context)
            If CERTIFICATIONDATA.Expression IsNot Nothing Then fd.CERTIFICATIONDATA = CERTIFICATIONDATA.Get(context)
            If DONOTMAILREASONCODEID.Expression IsNot Nothing Then fd.DONOTMAILREASONCODEID = DONOTMAILREASONCODEID.Get(context)
            If JOBCATEGORYCODEID.Expression IsNot Nothing Then fd.JOBCATEGORYCODEID = JOBCATEGORYCODEID.Get(context)
            ' REPLACERELATIONSHIP and REPLACEMENTRELATIONSHIPID are written independently. Binding
            ' one of them neither sets nor clears the other.
            If REPLACERELATIONSHIP.Expression IsNot Nothing Then fd.REPLACERELATIONSHIP = REPLACERELATIONSHIP.Get(context)
            If REPLACEMENTRELATIONSHIPID.Expression IsNot Nothing Then fd.REPLACEMENTRELATIONSHIPID = REPLACEMENTRELATIONSHIPID.Get(context)
            If INFOSOURCECOMMENTS.Expression IsNot Nothing Then fd.INFOSOURCECOMMENTS = INFOSOURCECOMMENTS.Get(context)
            If COMMENTS.Expression IsNot Nothing Then fd.COMMENTS = COMMENTS.Get(context)
            ' ADDPHONE does not gate the phone fields below, just as ADDADDRESS does not gate the
            ' address fields. Each phone field is written only when its own argument is bound.
            If ADDPHONE.Expression IsNot Nothing Then fd.ADDPHONE = ADDPHONE.Get(context)
            If PHONETYPECODEID.Expression IsNot Nothing Then fd.PHONETYPECODEID = PHONETYPECODEID.Get(context)
            ' NUMBER is copied as the string the expression returns. This step applies no trimming
            ' or formatting.
            If NUMBER.Expression IsNot Nothing Then fd.NUMBER = NUMBER.Get(context)
            ' PHONECOUNTRYID is a separate field from COUNTRYID. The address country is not reused
            ' for the phone, so each must be bound on its own.
            If PHONECOUNTRYID.Expression IsNot Nothing Then fd.PHONECOUNTRYID = PHONECOUNTRYID.Get(context)
            If PHONESTARTTIME.Expression IsNot Nothing Then fd.PHONESTARTTIME = PHONESTARTTIME.Get(context)
            If PHONEENDTIME.Expression IsNot Nothing Then fd.PHONEENDTIME = PHONEENDTIME.Get(context)
            If PHONESTARTDATE.Expression IsNot Nothing Then fd.PHONESTARTDATE = PHONESTARTDATE.Get(context)
            If PHONEPRIMARY.Expression IsNot Nothing Then fd.PHONEPRIMARY = PHONEPRIMARY.Get(context)
            If DONOTCALL.Expression IsNot Nothing Then fd.DONOTCALL = DONOTCALL.Get(context)
            If DONOTCALLREASONCODEID.Expression IsNot Nothing Then fd.DONOTCALLREASONCODEID = DONOTCALLREASONCODEID.Get(context)
            If PHONEISCONFIDENTIAL.Expression IsNot Nothing Then fd.PHONEISCONFIDENTIAL = PHONEISCONFIDENTIAL.Get(context)
            If PHONEINFOSOURCECODEID.Expression IsNot Nothing Then fd.PHONEINFOSOURCECODEID = PHONEINFOSOURCECODEID.Get(context)
            If PHONEINFOSOURCECOMMENTS.Expression IsNot Nothing Then fd.PHONEINFOSOURCECOMMENTS = PHONEINFOSOURCECOMMENTS.Get(context)
            ' ADDEMAILADDRESS does not gate the email fields below. PRIMARY, PHONEPRIMARY and
            ' EMAILADDRESSPRIMARY are three distinct fields, and setting one here leaves the
            ' others untouched.
            If ADDEMAILADDRESS.Expression IsNot Nothing Then fd.ADDEMAILADDRESS = ADDEMAILADDRESS.Get(context)
            If EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then fd.EMAILADDRESSTYPECODEID = EMAILADDRESSTYPECODEID.Get(context)
            If EMAILADDRESS.Expression IsNot Nothing Then fd.EMAILADDRESS = EMAILADDRESS.Get(context)
            If EMAILADDRESSPRIMARY.Expression IsNot Nothing Then fd.EMAILADDRESSPRIMARY = EMAILADDRESSPRIMARY.Get(context)
            If DONOTEMAIL.Expression IsNot Nothing Then fd.DONOTEMAIL = DONOTEMAIL.Get(context)
            If EMAILADDRESSINFOSOURCECODEID.Expression IsNot Nothing Then fd.EMAILADDRESSINFOSOURCECODEID = EMAILADDRESSINFOSOURCECODEID.Get(context)
            ' Any argument added to this class needs a line like this one. A declared property
            ' with no line here can still be bound in a workflow, but its value never reaches fd.
            If EMAILADDRESSINFOSOURCECOMMENTS.Expression IsNot Nothing Then fd.EMAILADDRESSINFOSOURCECOMMENTS = EMAILADDRESSINFOSOURCECOMMENTS.Get(context)

        End Sub

    End Class

End Namespace
