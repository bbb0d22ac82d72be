' Loads and saves the data for one add form that links an individual record to a student
' relationship. The Shared class holds the form's fixed spec id and builds load requests for it.
' The LoadData overload that takes a context record id puts that id on a fresh request, then
' passes it to the overload that asks DataFormServices for a typed data object. The data class
' holds the form fields as nullable properties. SetValues fills them from a DataFormItem,
' BuildDataFormItemForSave writes a subset back, and DataFormInstanceID points the data object at
' the same spec id.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System
Imports System.CodeDom.Compiler

Namespace AddForms.Relationship

    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class IndividualRecordToStudentRelationshipAddDataForm

        ''' <summary>
        ''' Fixed id of the form spec. SpecId and DataFormInstanceID both return it, so loading and
        ''' saving address the same form.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("08cc1dfa-b6f7-44bd-99d7-9a633796b59b")

        ''' <summary>
        ''' The private constructor blocks instances, so every member of this class is used as
        ''' Shared.
        ''' </summary>
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' The request returned here is bound to the spec id. A caller can set more fields on it
        ''' before passing it to the request overload of LoadData.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, _
                                        ByVal contextRecordId As String) As IndividualRecordToStudentRelationshipAddDataFormData
            Dim Request As DataFormLoadRequest = CreateLoadRequest(provider)
            ' The context record id is copied onto the request unchanged before the load.
            Request.ContextRecordID = contextRecordId
            Return LoadData(provider, Request)
        End Function

        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, _
                                         ByVal request As DataFormLoadRequest) As IndividualRecordToStudentRelationshipAddDataFormData
            ' The generic argument fixes the type of the returned data object.
            Return DataFormServices.GetFormData(Of IndividualRecordToStudentRelationshipAddDataFormData)(provider, _
                                                                                        request)
        End Function
    End Class

    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class IndividualRecordToStudentRelationshipAddDataFormData
        Inherits AddFormData

        ''' <summary>
        ''' Every constructor first sets these five flags to False, so they start with a value.
        ''' HASSPOUSE and ISSTUDENT start as Nothing.
        ''' </summary>
        Public Sub New()
            ISSPOUSE = False
            COPYPRIMARYINFORMATION = False
            SKIP_ADDING_SECURITYGROUPS = False
            SKIP_ADDING_SITES = False
            ISEMERGENCYCONTACT = False
        End Sub

        Friend Sub New(ByVal reply As DataFormLoadReply, _
                      ByVal request As DataFormLoadRequest)
            ISSPOUSE = False
            COPYPRIMARYINFORMATION = False
            SKIP_ADDING_SECURITYGROUPS = False
            SKIP_ADDING_SITES = False
            ISEMERGENCYCONTACT = False

            ' A Nothing reply, or a reply without a DataFormItem, leaves only the defaults set
            ' above.
            If reply IsNot Nothing AndAlso _
                reply.DataFormItem IsNot Nothing Then
                SetValues(reply.DataFormItem)
            End If
        End Sub

        Public Sub New(ByVal dfi As DataFormItem)
            ISSPOUSE = False
            COPYPRIMARYINFORMATION = False
            SKIP_ADDING_SECURITYGROUPS = False
            SKIP_ADDING_SITES = False
            ISEMERGENCYCONTACT = False

            ' SetValues exits early on Nothing, so passing Nothing here leaves only the defaults.
            SetValues(dfi)
        End Sub

        Public Sub New(ByVal dataFormItemXml As String)
            ISSPOUSE = False
            COPYPRIMARYINFORMATION = False
            SKIP_ADDING_SECURITYGROUPS = False
            SKIP_ADDING_SITES = False
            ISEMERGENCYCONTACT = False

            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Property CONSTITUENTNAME() As String

        Public Property RECIPROCALCONSTITUENTID() As System.Nullable(Of Guid)

        Public Property RECIPROCALTYPECODEID() As System.Nullable(Of Guid)

        Public Property RELATIONSHIPTYPECODEID() As System.Nullable(Of Guid)

        Public Property ISSPOUSE() As System.Nullable(Of Boolean)

        Public Property COPYPRIMARYINFORMATION() As System.Nullable(Of Boolean)

        Public Property HASSPOUSE() As System.Nullable(Of Boolean)

        Public Property SKIP_ADDING_SECURITYGROUPS() As System.Nullable(Of Boolean)

        Public Property SKIP_ADDING_SITES() As System.Nullable(Of Boolean)

        Public Property COMMENTS() As String

        Public Property CONSTITUENTTYPE() As System.Nullable(Of Integer)

        Public Property RECIPROCALCONSTITUENTTYPE() As System.Nullable(Of Integer)

        Public Property ISSTUDENT() As System.Nullable(Of Boolean)

        Public Property ISEMERGENCYCONTACT() As System.Nullable(Of Boolean)

        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                ' Reuses the form class's spec id, so this data object always reports the same
                ' form it was loaded from.
                Return IndividualRecordToStudentRelationshipAddDataForm.SpecId
            End Get
        End Property

        Public Overrides Function ToDataFormItem() As DataFormItem
            ' A new DataFormItem is built on each call, so later property changes show up in the
            ' next call's result.
            Return BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' Each field is assigned only when the item yields a value for it. Fields the item lacks
        ''' keep their current values, so the constructor defaults survive a partial item.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            If dfi Is Nothing Then Exit Sub
            Dim val As Object = Nothing
            Dim dvalue As DataFormFieldValue = Nothing

            Dim stringValue As String = Nothing
            Dim GuidValue As Guid = Nothing
            Dim BooleanValue As Boolean = Nothing

            stringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", stringValue)) Then
                CONSTITUENTNAME = stringValue
            End If
            GuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", GuidValue)) Then
                RECIPROCALCONSTITUENTID = GuidValue
            End If
            GuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", GuidValue)) Then
                RECIPROCALTYPECODEID = GuidValue
            End If
            GuidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", GuidValue)) Then
                RELATIONSHIPTYPECODEID = GuidValue
            End If
            BooleanValue = False
            If (dfi.TryGetValueForPropertyAssignment("ISSPOUSE", BooleanValue)) Then
                ISSPOUSE = BooleanValue
            End If
            BooleanValue = False
            If (dfi.TryGetValueForPropertyAssignment("COPYPRIMARYINFORMATION", BooleanValue)) Then
                COPYPRIMARYINFORMATION = BooleanValue
            End If
            BooleanValue = False
            If (dfi.TryGetValueForPropertyAssignment("HASSPOUSE", BooleanValue)) Then
                HASSPOUSE = BooleanValue
            End If
            BooleanValue = False
            If (dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SECURITYGROUPS", BooleanValue)) Then
                SKIP_ADDING_SECURITYGROUPS = BooleanValue
            End If
            BooleanValue = False
            If (dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SITES", BooleanValue)) Then
                SKIP_ADDING_SITES = BooleanValue
            End If
            stringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("COMMENTS", stringValue)) Then
                COMMENTS = stringValue
            End If
            val = Nothing
            dvalue = Nothing
            ' The two type fields are read raw instead of through
            ' TryGetValueForPropertyAssignment. A String value is converted with
            ' DataListUtility.DataListStringValueToInt, and any other value is cast with CType.
            ' For example, a boxed Integer 2 becomes 2. A missing entry, Nothing or DBNull leaves
            ' the property unchanged.
            If dfi.TryGetValue("CONSTITUENTTYPE", dvalue) AndAlso _
                         dvalue IsNot Nothing Then
                val = dvalue.Value
                If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
                    If TypeOf val Is String Then
                        CONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CStr(val))
                    Else
                        CONSTITUENTTYPE = CType(val, System.Nullable(Of Integer))
                    End If
                End If
            End If
            val = Nothing
            dvalue = Nothing
            ' Same rules as CONSTITUENTTYPE, applied to the reciprocal side.
            If dfi.TryGetValue("RECIPROCALCONSTITUENTTYPE", dvalue) AndAlso _
                         dvalue IsNot Nothing Then
                val = dvalue.Value
                If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
                    If TypeOf val Is String Then
                        RECIPROCALCONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CStr(val))
                    Else
                        RECIPROCALCONSTITUENTTYPE = CType(val, System.Nullable(Of Integer))
                    End If
                End If
            End If
            BooleanValue = False
            If (dfi.TryGetValueForPropertyAssignment("ISSTUDENT", BooleanValue)) Then
                ISSTUDENT = BooleanValue
            End If
            BooleanValue = False
            If (dfi.TryGetValueForPropertyAssignment("ISEMERGENCYCONTACT", BooleanValue)) Then
                ISEMERGENCYCONTACT = BooleanValue
            End If

        End Sub

        ''' <summary>
        ''' Writes nine fields. CONSTITUENTNAME, HASSPOUSE, CONSTITUENTTYPE,
        ''' RECIPROCALCONSTITUENTTYPE and ISSTUDENT are read by SetValues but never written here, so
        ''' they do not round-trip through a save.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As New DataFormItem

            Dim val As Object = Nothing
            ' Assigning a Nullable to Object boxes it. An unset Nullable boxes to Nothing, so
            ' SetValueIfNotNull gets Nothing for each field that has no value.
            val = RECIPROCALCONSTITUENTID
            dfi.SetValueIfNotNull("RECIPROCALCONSTITUENTID", val)
            val = RECIPROCALTYPECODEID
            dfi.SetValueIfNotNull("RECIPROCALTYPECODEID", val)
            val = RELATIONSHIPTYPECODEID
            dfi.SetValueIfNotNull("RELATIONSHIPTYPECODEID", val)
            val = ISSPOUSE
            ' ISSPOUSE and the next three flags, plus ISEMERGENCYCONTACT, hold False from
            ' construction unless a load or the caller changed them. That means they reach this
            ' call with a value rather than Nothing.
            dfi.SetValueIfNotNull("ISSPOUSE", val)
            val = COPYPRIMARYINFORMATION
            dfi.SetValueIfNotNull("COPYPRIMARYINFORMATION", val)
            val = SKIP_ADDING_SECURITYGROUPS
            dfi.SetValueIfNotNull("SKIP_ADDING_SECURITYGROUPS", val)
            val = SKIP_ADDING_SITES
            dfi.SetValueIfNotNull("SKIP_ADDING_SITES", val)
            val = COMMENTS
            dfi.SetValueIfNotNull("COMMENTS", val)
            val = ISEMERGENCYCONTACT
            dfi.SetValueIfNotNull("ISEMERGENCYCONTACT", val)

            Return dfi
        End Function

        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            ' Routes the base class's entry point to SetValues, so the same missing-field and
            ' type-conversion rules apply.
            SetValues(dataFormItem)
        End Sub
    End Class

End Namespace
