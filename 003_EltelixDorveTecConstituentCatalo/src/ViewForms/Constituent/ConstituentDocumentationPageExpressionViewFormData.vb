Option Strict On
Option Explicit On
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace ViewForms.Constituent

    ''' <summary>
    ''' Holds one loaded record of the documentation page expression form. Every field is nullable:
    ''' Nothing means the reply held no usable value for it, which is not the same as False or zero.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentDocumentationPageExpressionViewFormData
        Inherits ViewFormData

        Public Property NAME() As String

        ''' <summary>
        ''' Like the other flags below, this stays Nothing when the field is missing from the data
        ''' form item, so callers must not read Nothing as False.
        ''' </summary>
        Public Property ISINACTIVE() As Nullable(Of Boolean)

        Public Property DECEASED() As Nullable(Of Boolean)

        ''' <summary>
        ''' Record kind and role flags are separate fields. This class does not check them against
        ''' each other, so any mix the service sends is kept as it is.
        ''' </summary>
        Public Property ISORG() As Nullable(Of Boolean)

        Public Property ISSELF() As Nullable(Of Boolean)

        Public Property ISPROSPECT() As Nullable(Of Boolean)

        Public Property ISFORMERPROSPECT() As Nullable(Of Boolean)

        Public Property ISFUNDRAISER() As Nullable(Of Boolean)

        Public Property ISFORMERFUNDRAISER() As Nullable(Of Boolean)

        Public Property ISVOLUNTEER() As Nullable(Of Boolean)

        Public Property ISFORMERVOLUNTEER() As Nullable(Of Boolean)

        Public Property ISCOMMUNITYMEMBER() As Nullable(Of Boolean)

        Public Property ISREGISTRANT() As Nullable(Of Boolean)

        Public Property ISVENDOR() As Nullable(Of Boolean)

        Public Property APPUSERID() As Nullable(Of Guid)

        Public Property ATTRIBUTEDEFINED() As Nullable(Of Boolean)

        Public Property SMARTFIELDDEFINED() As Nullable(Of Boolean)

        Public Property UPDATEPENDING() As Nullable(Of Boolean)

        Public Property CONSTITUENTID() As Nullable(Of Guid)

        Public Property HASSPOUSE() As Nullable(Of Boolean)

        ''' <summary>
        ''' Filled by its own path in SetValues, not by TryGetValueForPropertyAssignment like the
        ''' other fields.
        ''' </summary>
        Public Property AGE() As Nullable(Of Integer)

        Public Property ISALUMNUS() As Nullable(Of Boolean)

        Public Property ISSTUDENT() As Nullable(Of Boolean)

        Public Property ISFORMERSTUDENT() As Nullable(Of Boolean)

        ''' <summary>
        ''' Both search criteria flags are copied as sent; neither is derived from the other here.
        ''' </summary>
        Public Property VALIDSEARCHCRITERIASTRICT() As Nullable(Of Boolean)

        Public Property VALIDSEARCHCRITERIARELAXED() As Nullable(Of Boolean)

        Public Property HASCOMMUNITYDATA() As Nullable(Of Boolean)

        Public Property ISGROUPMEMBER() As Nullable(Of Boolean)

        Public Property ISGROUP() As Nullable(Of Boolean)

        Public Property ISHOUSEHOLD() As Nullable(Of Boolean)

        Public Property HASSTEWARDSHIPPLAN() As Nullable(Of Boolean)

        Public Property ISPLANNEDGIVER() As Nullable(Of Boolean)

        Public Property ISBANK() As Nullable(Of Boolean)

        Public Property ISGRANTOR() As Nullable(Of Boolean)

        Public Property ISCOMMITTEEMEMBER() As Nullable(Of Boolean)

        Public Property ISSPONSOR() As Nullable(Of Boolean)

        ''' <summary>
        ''' Kept as the raw code byte from the reply; this class does not map it to a meaning.
        ''' </summary>
        Public Property SPONSORTYPECODE() As Nullable(Of Byte)

        Public Property ISFACULTY() As Nullable(Of Boolean)

        Public Property ISFORMERSPONSOR() As Nullable(Of Boolean)

        Public Property HASRECEIVEDFUNDS() As Nullable(Of Boolean)

        Public Sub New()
            ' Leaves every field Nothing; no value is loaded until SetValuesFromDataFormItem is
            ' called.
            MyBase.new()
        End Sub

        ''' <summary>
        ''' Initialize a view form based on the data contained in
        ''' a load reply.
        ''' </summary>
        ''' <param name="reply">The load reply to use as the data source when
        ''' initializing this view form's fields.</param>
        Public Sub New(ByVal reply As DataFormLoadReply)

            ' A missing reply, or a reply without a data form item, yields an object with every
            ' field Nothing rather than an exception.
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub

        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New()
            ' Unlike the reply constructor, there is no Nothing check here; the string is handed
            ' to the base class overload.
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                ' Ties this data class to the view form spec; it must stay equal to the SpecId
                ' used to build the load request.
                Return ConstituentDocumentationPageExpressionViewForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' Copies only the fields present in the item. Fields are never cleared first, so calling
        ''' this on an already filled object keeps the old value of any field the new item does not
        ''' supply.
        ''' </summary>
        Friend Overloads Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim dbNullValue As [Object] = Nothing

            ' A field the item lacks leaves NAME as it was, which on a new object is Nothing.
            Dim nameValue As String = Nothing
            ' Initialize value
            nameValue = Nothing
            ' Attempt to get the value
            If dfi.TryGetValueForPropertyAssignment("NAME", nameValue) Then
                ' Assign property value
                Me.NAME = nameValue
            End If

            ' The locals are plain, non-nullable types, so Nothing here is the type default (False
            ' for Boolean). That default is never stored, because each property is assigned only
            ' when the lookup succeeds.
            Dim isInactiveValue As Boolean = Nothing
            ' Initialize value
            isInactiveValue = Nothing
            ' Attempt to get the value
            If dfi.TryGetValueForPropertyAssignment("ISINACTIVE", isInactiveValue) Then
                ' Assign property value
                Me.ISINACTIVE = isInactiveValue
            End If

            Dim deceasedValue As Boolean = Nothing
            ' Initialize value
            deceasedValue = Nothing
            ' Attempt to get the value
            If dfi.TryGetValueForPropertyAssignment("DECEASED", deceasedValue) Then
                ' Assign property value
                Me.DECEASED = deceasedValue
            End If

            Dim isOrgValue As Boolean = Nothing
            ' Initialize value
            isOrgValue = Nothing
            ' Attempt to get the value
            If dfi.TryGetValueForPropertyAssignment("ISORG", isOrgValue) Then
                ' Assign property value
                Me.ISORG = isOrgValue
            End If

            Dim isSelfValue As Boolean = Nothing
            ' Initialize value
            isSelfValue = Nothing
            ' Attempt to get the value
            If dfi.TryGetValueForPropertyAssignment("ISSELF", isSelfValue) Then
                ' Assign property value
                Me.ISSELF = isSelfValue
            End If

            Dim isProspectValue As Boolean = Nothing
            ' Initialize value
            isProspectValue = Nothing
            ' Attempt to get the value
            If dfi.TryGetValueForPropertyAssignment("ISPROSPECT", isProspectValue) Then
                ' Assign property value
                Me.ISPROSPECT = isProspectValue
            End If

            Dim isFormerProspectValue As Boolean = Nothing
            ' Initialize value
            isFormerProspectValue = Nothing
            ' Attempt to get the value
            If dfi.TryGetValueForPropertyAssignment("ISFORMERPROSPECT", isFormerProspectValue) Then
                ' Assign property value
                Me.ISFORMERPROSPECT = isFormerProspectValue
            End If

            Dim isFundraiserValue As Boolean = Nothing
            ' Initialize value
            isFundraiserValue = Nothing
            ' Attempt to get the value
            If dfi.TryGetValueForPropertyAssignment("ISFUNDRAISER", isFundraiserValue) Then
                ' Assign property value
                Me.ISFUNDRAISER = isFundraiserValue
            End If

            Dim isFormerFundraiserValue As Boolean = Nothing
            ' Initialize value
            isFormerFundraiserValue = Nothing
            ' Attempt to get the value
            If dfi.TryGetValueForPropertyAssignment("ISFORMERFUNDRAISER", isFormerFundraiserValue) Then
                ' Assign property value
                Me.ISFORMERFUNDRAISER = isFormerFundraiserValue
            End If

            Dim isVolunteerValue As Boolean = Nothing
            ' Initialize value
            isVolunteerValue = Nothing
            ' Attempt to get the value
            If dfi.TryGetValueForPropertyAssignment("ISVOLUNTEER", isVolunteerValue) Then
                ' Assign property value
                Me.ISVOLUNTEER = isVolunteerValue
            End If

            Dim isFormerVolunteerValue As Boolean = Nothing
            ' Initialize value
            isFormerVolunteerValue = Nothing
            ' Attempt to get the value
            If dfi.TryGetValueForPropertyAssignment("ISFORMERVOLUNTEER", isFormerVolunteerValue) Then
                ' Assign property value
                Me.ISFORMERVOLUNTEER = isFormerVolunteerValue
            End If

            Dim isCommunityMemberValue As Boolean = Nothing
            ' Initialize value
            isCommunityMemberValue = Nothing
            ' Attempt to get the value
            If dfi.TryGetValueForPropertyAssignment("ISCOMMUNITYMEMBER", isCommunityMemberValue) Then
                ' Assign property value
                Me.ISCOMMUNITYMEMBER = isCommunityMemberValue
            End If

            Dim isRegistrantValue As Boolean = Nothing
            ' Initialize value
            isRegistrantValue = Nothing
            ' Attempt to get the value
            If dfi.TryGetValueForPropertyAssignment("ISREGISTRANT", isRegistrantValue) Then
                ' Assign property value
                Me.ISREGISTRANT = isRegistrantValue
            End If

            Dim isVendorValue As Boolean = Nothing
            ' Initialize value
            isVendorValue = Nothing
            ' Attempt to get the value
            If dfi.TryGetValueForPropertyAssignment("ISVENDOR", isVendorValue) Then
                ' Assign property value
                Me.ISVENDOR = isVendorValue
            End If

            ' As with the Boolean fields, APPUSERID is set only when the lookup succeeds;
            ' otherwise it keeps its current value.
            Dim appUserIdValue As Guid = Nothing
            ' Initialize value
            appUserIdValue = Nothing
            ' Attempt to get the value
            If dfi.TryGetValueForPropertyAssignment("APPUSERID", appUserIdValue) Then
                ' Assign property value
                Me.APPUSERID = appUserIdValue
            End If

            Dim attributeDefinedValue As Boolean = Nothing
            ' Initialize value
            attributeDefinedValue = Nothing
            ' Attempt to get the value
            If dfi.TryGetValueForPropertyAssignment("ATTRIBUTEDEFINED", attributeDefinedValue) Then
                ' Assign property value
                Me.ATTRIBUTEDEFINED = attributeDefinedValue
            End If

            Dim smartFieldDefinedValue As Boolean = Nothing
            ' Initialize value
            smartFieldDefinedValue = Nothing
            ' Attempt to get the value
            If dfi.TryGetValueForPropertyAssignment("SMARTFIELDDEFINED", smartFieldDefinedValue) Then
                ' Assign property value
                Me.SMARTFIELDDEFINED = smartFieldDefinedValue
            End If

            Dim updatePendingValue As Boolean = Nothing
            ' Initialize value
            updatePendingValue = Nothing
            ' Attempt to get the value
            If dfi.TryGetValueForPropertyAssignment("UPDATEPENDING", updatePendingValue) Then
                ' Assign property value
                Me.UPDATEPENDING = updatePendingValue
            End If

            Dim constituentIdValue As Guid = Nothing
            ' Initialize value
            constituentIdValue = Nothing
            ' Attempt to get the value
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", constituentIdValue) Then
                ' Assign property value
                Me.CONSTITUENTID = constituentIdValue
            End If

            Dim hasSpouseValue As Boolean = Nothing
            ' Initialize value
            hasSpouseValue = Nothing
            ' Attempt to get the value
            If dfi.TryGetValueForPropertyAssignment("HASSPOUSE", hasSpouseValue) Then
                ' Assign property value
                Me.HASSPOUSE = hasSpouseValue
            End If

            ' The shared holders are reset so that nothing left from earlier work is taken for the
            ' AGE value.
            dbNullValue = Nothing
            dfv = Nothing
            Dim ageDateValue As Nullable(Of Date)
            ' Attempt to get the value
            If dfi.TryGetValue("AGE", dfv) Then
                ' A found entry can still be Nothing, so it is checked before its Value is read.
                If dfv IsNot Nothing Then
                    dbNullValue = dfv.Value
                    ' A null from the service, either Nothing or DBNull, leaves AGE unchanged, so
                    ' it stays Nothing on a new object instead of reaching the casts below.
                    If dbNullValue IsNot Nothing AndAlso dbNullValue IsNot System.DBNull.Value Then
                        If TypeOf dbNullValue Is String Then
                            ' Age can arrive as text, so it is converted with
                            ' DataListStringValueToInt rather than cast.
                            Me.AGE = CType(DataListUtility.DataListStringValueToInt(CType(dbNullValue, String)), Nullable(Of Integer))
                        Else
                            ' Non-string values are cast straight to a nullable Integer, with no
                            ' conversion step.
                            Me.AGE = CType(dbNullValue, Nullable(Of Integer))
                        End If
                    End If
                End If
            End If

            Dim isAlumnusValue As Boolean = Nothing
            ' Initialize value
            isAlumnusValue = Nothing
            ' Attempt to get the value
            If dfi.TryGetValueForPropertyAssignment("ISALUMNUS", isAlumnusValue) Then
                ' Assign property value
                Me.ISALUMNUS = isAlumnusValue
            End If

            Dim isStudentValue As Boolean = Nothing
            ' Initialize value
            isStudentValue = Nothing
            ' Attempt to get the value
            If dfi.TryGetValueForPropertyAssignment("ISSTUDENT", isStudentValue) Then
                ' Assign property value
                Me.ISSTUDENT = isStudentValue
            End If

            Dim isFormerStudentValue As Boolean = Nothing
            ' Initialize value
            isFormerStudentValue = Nothing
            ' Attempt to get the value
            If dfi.TryGetValueForPropertyAssignment("ISFORMERSTUDENT", isFormerStudentValue) Then
                ' Assign property value
                Me.ISFORMERSTUDENT = isFormerStudentValue
            End If

            Dim validSearchCriteriaStrictValue As Boolean = Nothing
            ' Initialize value
            validSearchCriteriaStrictValue = Nothing
            ' Attempt to get the value
            If dfi.TryGetValueForPropertyAssignment("VALIDSEARCHCRITERIASTRICT", validSearchCriteriaStrictValue) Then
                ' Assign property value
                Me.VALIDSEARCHCRITERIASTRICT = validSearchCriteriaStrictValue
            End If

            Dim validSearchCriteriaRelaxedValue As Boolean = Nothing
            ' Initialize value
            validSearchCriteriaRelaxedValue = Nothing
            ' Attempt to get the value
            If dfi.TryGetValueForPropertyAssignment("VALIDSEARCHCRITERIARELAXED", validSearchCriteriaRelaxedValue) Then
                ' Assign property value
                Me.VALIDSEARCHCRITERIARELAXED = validSearchCriteriaRelaxedValue
            End If

            Dim hasCommunityDataValue As Boolean = Nothing
            ' Initialize value
            hasCommunityDataValue = Nothing
            ' Attempt to get the value
            If dfi.TryGetValueForPropertyAssignment("HASCOMMUNITYDATA", hasCommunityDataValue) Then
                ' Assign property value
                Me.HASCOMMUNITYDATA = hasCommunityDataValue
            End If

            Dim isGroupMemberValue As Boolean = Nothing
            ' Initialize value
            isGroupMemberValue = Nothing
            ' Attempt to get the value
            If dfi.TryGetValueForPropertyAssignment("ISGROUPMEMBER", isGroupMemberValue) Then
                ' Assign property value
                Me.ISGROUPMEMBER = isGroupMemberValue
            End If

            Dim isGroupValue As Boolean = Nothing
            ' Initialize value
            isGroupValue = Nothing
            ' Attempt to get the value
            If dfi.TryGetValueForPropertyAssignment("ISGROUP", isGroupValue) Then
                ' Assign property value
                Me.ISGROUP = isGroupValue
            End If

            Dim isHouseholdValue As Boolean = Nothing
            ' Initialize value
            isHouseholdValue = Nothing
            ' Attempt to get the value
            If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLD", isHouseholdValue) Then
                ' Assign property value
                Me.ISHOUSEHOLD = isHouseholdValue
            End If

            Dim hasStewardshipPlanValue As Boolean = Nothing
            ' Initialize value
            hasStewardshipPlanValue = Nothing
            ' Attempt to get the value
            If dfi.TryGetValueForPropertyAssignment("HASSTEWARDSHIPPLAN", hasStewardshipPlanValue) Then
                ' Assign property value
                Me.HASSTEWARDSHIPPLAN = hasStewardshipPlanValue
            End If

            Dim isPlannedGiverValue As Boolean = Nothing
            ' Initialize value
            isPlannedGiverValue = Nothing
            ' Attempt to get the value
            If dfi.TryGetValueForPropertyAssignment("ISPLANNEDGIVER", isPlannedGiverValue) Then
                ' Assign property value
                Me.ISPLANNEDGIVER = isPlannedGiverValue
            End If

            Dim isBankValue As Boolean = Nothing
            ' Initialize value
            isBankValue = Nothing
            ' Attempt to get the value
            If dfi.TryGetValueForPropertyAssignment("ISBANK", isBankValue) Then
                ' Assign property value
                Me.ISBANK = isBankValue
            End If

            Dim isGrantorValue As Boolean = Nothing
            ' Initialize value
            isGrantorValue = Nothing
            ' Attempt to get the value
            If dfi.TryGetValueForPropertyAssignment("ISGRANTOR", isGrantorValue) Then
                ' Assign property value
                Me.ISGRANTOR = isGrantorValue
            End If

            Dim isCommitteeMemberValue As Boolean = Nothing
            ' Initialize value
            isCommitteeMemberValue = Nothing
            ' Attempt to get the value
            If dfi.TryGetValueForPropertyAssignment("ISCOMMITTEEMEMBER", isCommitteeMemberValue) Then
                ' Assign property value
                Me.ISCOMMITTEEMEMBER = isCommitteeMemberValue
            End If

            Dim isSponsorValue As Boolean = Nothing
            ' Initialize value
            isSponsorValue = Nothing
            ' Attempt to get the value
            If dfi.TryGetValueForPropertyAssignment("ISSPONSOR", isSponsorValue) Then
                ' Assign property value
                Me.ISSPONSOR = isSponsorValue
            End If

            Dim sponsorTypeCodeValue As Byte = Nothing
            ' Initialize value
            sponsorTypeCodeValue = Nothing
            ' Attempt to get the value
            If dfi.TryGetValueForPropertyAssignment("SPONSORTYPECODE", sponsorTypeCodeValue) Then
                ' Assign property value
                Me.SPONSORTYPECODE = sponsorTypeCodeValue
            End If

            Dim isFacultyValue As Boolean = Nothing
            ' Initialize value
            isFacultyValue = Nothing
            ' Attempt to get the value
            If dfi.TryGetValueForPropertyAssignment("ISFACULTY", isFacultyValue) Then
                ' Assign property value
                Me.ISFACULTY = isFacultyValue
            End If

            Dim isFormerSponsorValue As Boolean = Nothing
            ' Initialize value
            isFormerSponsorValue = Nothing
            ' Attempt to get the value
            If dfi.TryGetValueForPropertyAssignment("ISFORMERSPONSOR", isFormerSponsorValue) Then
                ' Assign property value
                Me.ISFORMERSPONSOR = isFormerSponsorValue
            End If

            Dim hasReceivedFundsValue As Boolean = Nothing
            ' Initialize value
            hasReceivedFundsValue = Nothing
            ' Attempt to get the value
            If dfi.TryGetValueForPropertyAssignment("HASRECEIVEDFUNDS", hasReceivedFundsValue) Then
                ' Assign property value
                Me.HASRECEIVEDFUNDS = hasReceivedFundsValue
            End If
        End Sub

        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' Both this override and the reply constructor lead into SetValues, so a field added
            ' to the class needs both a property and a matching block there before it is loaded.
            SetValues(dataFormItem)
        End Sub
    End Class
End Namespace
