' Provides the loader for the individual-to-individual relationship edit form and the data object
' that the loader fills. RelationshipIndividualToIndividualEditForm exposes only shared members.
' CreateLoadRequest builds a request for the form's spec ID, and LoadData either takes that
' request or builds one around a record ID. LoadData then hands the request to
' DataFormServices.GetFormData, typed to RelationshipIndividualToIndividualEditFormData. The data
' class maps DataFormItem fields to typed properties in SetValues and back in
' BuildDataFormItemForSave, and reports the same SpecId through DataFormInstanceID so that the
' loader and the data refer to one form.
Option Strict On
Option Explicit On
Imports System
Imports System.Runtime.CompilerServices
Imports Microsoft.VisualBasic
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace EditForms.Relationship
    ''' <summary>
    ''' Holds only shared members. The private constructor means no instance can be created outside
    ''' the class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RelationshipIndividualToIndividualEditForm
        Private Sub New()
        End Sub
        ''' <summary>
        ''' The spec identifier is created once, when the class is initialised. CreateLoadRequest,
        ''' both LoadData overloads and the data class's DataFormInstanceID all use it.
        ''' </summary>
        Private Shared ReadOnly _specId As New Guid("")
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Callers that need to change a request before loading can start here. The record-ID
        ''' overload of LoadData also uses this method, so both paths target the same spec.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Builds the request, sets RecordID on it and forwards it to the request overload, so the
        ''' result is whatever GetFormData returns for that record.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As RelationshipIndividualToIndividualEditFormData
            Dim req As DataFormLoadRequest
            req = CreateLoadRequest(provider)
            req.RecordID = recordID
            Return LoadData(provider, req)
        End Function

        ''' <summary>
        ''' Sends the request through DataFormServices.GetFormData with
        ''' RelationshipIndividualToIndividualEditFormData as the result type. RecordID and any
        ''' other settings must already be on the request.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As RelationshipIndividualToIndividualEditFormData
            Return DorveTec.WebAPI.DataFormServices.GetFormData(Of RelationshipIndividualToIndividualEditFormData)(provider, request)
        End Function
    End Class

    ''' <summary>
    ''' Data counterpart of the form above. Compared with RelationshipIndividualToGroupEditFormData,
    ''' it adds ISSPOUSE and has no COMMENTS, CONSTITUENTTYPE, recognition codes or
    ''' PRIMARYISCONSTITUENT.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RelationshipIndividualToIndividualEditFormData
        Inherits EditFormData

        Dim _RELATIONSHIPCONSTITUENTID As Nullable(Of Guid)
        Dim _RECIPROCALCONSTITUENTID As Nullable(Of Guid)
        Dim _RECIPROCALTYPECODEID As Nullable(Of Guid)
        Dim _RELATIONSHIPTYPECODEID As Nullable(Of Guid)
        ''' <summary>
        ''' ISSPOUSE is the one field specific to this form. SetValues loads it and
        ''' BuildDataFormItemForSave writes it.
        ''' </summary>
        Dim _ISSPOUSE As Nullable(Of Boolean)
        Dim _STARTDATE As Nullable(Of Date)
        Dim _ENDDATE As Nullable(Of Date)
        Dim _CONSTITUENTNAME As String
        Dim _RECIPROCALCONSTITUENTNAME As String
        Dim _PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Nullable(Of Boolean)
        ''' <summary>
        ''' The match factors are non-nullable Decimal, so a new object holds 0 for each and cannot
        ''' express "no value".
        ''' </summary>
        Dim _PRIMARYSOFTCREDITMATCHFACTOR As Decimal
        Dim _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Nullable(Of Boolean)
        Dim _RECIPROCALSOFTCREDITMATCHFACTOR As Decimal

        ''' <summary>
        ''' Creates an object not bound to any record, because EditFormData receives Nothing as the
        ''' record ID.
        ''' </summary>
        Public Sub New()
            MyBase.New(Nothing)
        End Sub

        ''' <summary>
        ''' Reads the record ID from request first, so request must not be Nothing. Values are
        ''' copied only when both the reply and its DataFormItem exist.
        ''' </summary>
        Friend Sub New( _
            ByVal reply As DataFormLoadReply, _
            ByVal request As DataFormLoadRequest)

            MyBase.New(request.RecordID)

            If (reply IsNot Nothing) AndAlso (reply.DataFormItem IsNot Nothing) Then
                SetValues(reply.DataFormItem)
            End If
        End Sub

        ''' <summary>
        ''' Relies on the implicit parameterless base constructor. For a Nothing item it skips
        ''' SetValues, so the object keeps its defaults.
        ''' </summary>
        Public Sub New(ByVal dfi As DataFormItem)
            If dfi IsNot Nothing Then
                SetValues(dfi)
            End If
        End Sub

        ''' <summary>
        ''' The XML text is parsed by EditFormData's string overload, which is reached through
        ''' MyBase.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Property RELATIONSHIPCONSTITUENTID() As Nullable(Of Guid)
            Get
                Return _RELATIONSHIPCONSTITUENTID
            End Get
            Set(VaL As Nullable(Of Guid))
                _RELATIONSHIPCONSTITUENTID = Val
            End Set
        End Property
        Public Property RECIPROCALCONSTITUENTID() As Nullable(Of Guid)
            Get
                Return _RECIPROCALCONSTITUENTID
            End Get
            Set(VaL As Nullable(Of Guid))
                _RECIPROCALCONSTITUENTID = Val
            End Set
        End Property
        Public Property RECIPROCALTYPECODEID() As Nullable(Of Guid)
            Get
                Return _RECIPROCALTYPECODEID
            End Get
            Set(VaL As Nullable(Of Guid))
                _RECIPROCALTYPECODEID = Val
            End Set
        End Property
        Public Property RELATIONSHIPTYPECODEID() As Nullable(Of Guid)
            Get
                Return _RELATIONSHIPTYPECODEID
            End Get
            Set(VaL As Nullable(Of Guid))
                _RELATIONSHIPTYPECODEID = Val
            End Set
        End Property
        Public Property ISSPOUSE() As Nullable(Of Boolean)
            Get
                Return _ISSPOUSE
            End Get
            Set(VaL As Nullable(Of Boolean))
                _ISSPOUSE = Val
            End Set
        End Property
        Public Property STARTDATE() As Nullable(Of Date)
            Get
                Return _STARTDATE
            End Get
            Set(VaL As Nullable(Of Date))
                _STARTDATE = Val
            End Set
        End Property
        Public Property ENDDATE() As Nullable(Of Date)
            Get
                Return _ENDDATE
            End Get
            Set(VaL As Nullable(Of Date))
                _ENDDATE = Val
            End Set
        End Property
        Public Property CONSTITUENTNAME() As String
            Get
                Return _CONSTITUENTNAME
            End Get
            Set(VaL As String)
                _CONSTITUENTNAME = Val
            End Set
        End Property
        Public Property RECIPROCALCONSTITUENTNAME() As String
            Get
                Return _RECIPROCALCONSTITUENTNAME
            End Get
            Set(VaL As String)
                _RECIPROCALCONSTITUENTNAME = Val
            End Set
        End Property
        Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS() As Nullable(Of Boolean)
            Get
                Return _PRIMARYSOFTCREDITRELATIONSHIPEXISTS
            End Get
            Set(VaL As Nullable(Of Boolean))
                _PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Val
            End Set
        End Property
        Public Property PRIMARYSOFTCREDITMATCHFACTOR() As Decimal
            Get
                Return _PRIMARYSOFTCREDITMATCHFACTOR
            End Get
            Set(VaL As Decimal)
                _PRIMARYSOFTCREDITMATCHFACTOR = Val
            End Set
        End Property
        Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS() As Nullable(Of Boolean)
            Get
                Return _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
            End Get
            Set(VaL As Nullable(Of Boolean))
                _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Val
            End Set
        End Property
        Public Property RECIPROCALSOFTCREDITMATCHFACTOR() As Decimal
            Get
                Return _RECIPROCALSOFTCREDITMATCHFACTOR
            End Get
            Set(VaL As Decimal)
                _RECIPROCALSOFTCREDITMATCHFACTOR = Val
            End Set
        End Property

#Region " Data management logic "
        ''' <summary>
        ''' Returns RelationshipIndividualToIndividualEditForm.SpecId, the same value the loader
        ''' puts on its requests.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return RelationshipIndividualToIndividualEditForm.SpecId
            End Get
        End Property

        Public Overrides Function ToDataFormItem() As DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' Fills the properties from dfi one field at a time, so dfi must not be Nothing. Each
        ''' property changes only when its lookup succeeds, so a partial item updates only the
        ''' fields it contains.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            Const BOOLDEFAULT As Boolean = False
            Dim booleanValue As Boolean
            Dim dateTimeValue As Nullable(Of Date)
            Dim dfiValue As DataFormFieldValue = Nothing
            Dim obj As Object = Nothing
            Dim guidValue As Guid
            Dim stringValue As String = Nothing

            dfiValue = Nothing
            stringValue = Nothing
            ' The locals are reset before each lookup so that a value from the previous field
            ' cannot be assigned to the next one.
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPCONSTITUENTID", guidValue) Then
                Me.RELATIONSHIPCONSTITUENTID = guidValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", guidValue) Then
                Me.RECIPROCALCONSTITUENTID = guidValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", guidValue) Then
                Me.RECIPROCALTYPECODEID = guidValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", guidValue) Then
                Me.RELATIONSHIPTYPECODEID = guidValue
            End If
            ' ISSPOUSE uses the boolean local that starts as False. When the lookup fails, the
            ' property keeps its earlier value (no value on a new object) instead of becoming
            ' False.
            booleanValue = BOOLDEFAULT
            If dfi.TryGetValueForPropertyAssignment("ISSPOUSE", booleanValue) Then
                Me.ISSPOUSE = booleanValue
            End If
            If dfi.TryGetValueForPropertyAssignment("STARTDATE", dateTimeValue) Then
                Me.STARTDATE = dateTimeValue
            End If
            If dfi.TryGetValueForPropertyAssignment("ENDDATE", dateTimeValue) Then
                Me.ENDDATE = dateTimeValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", stringValue) Then
                Me.CONSTITUENTNAME = stringValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTNAME", stringValue) Then
                Me.RECIPROCALCONSTITUENTNAME = stringValue
            End If
            booleanValue = BOOLDEFAULT
            If dfi.TryGetValueForPropertyAssignment("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", booleanValue) Then
                Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = booleanValue
            End If
            obj = Nothing
            dfiValue = Nothing
            ' The match factors are read as raw field values because they may arrive as text. A
            ' String is parsed with DataListUtility.DataListStringValueToDec, and any other value
            ' is cast to Decimal. Nothing or DBNull.Value leaves the property unchanged.
            If dfi.TryGetValue("PRIMARYSOFTCREDITMATCHFACTOR", dfiValue) Then
                If dfiValue IsNot Nothing Then
                    obj = dfiValue.Value
                    If (obj IsNot Nothing) AndAlso (obj IsNot DBNull.Value) Then
                        If TypeOf obj Is String Then
                            Me.PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(obj, String))
                        Else
                            Me.PRIMARYSOFTCREDITMATCHFACTOR = CType(obj, Decimal)
                        End If
                    End If
                End If
            End If
            booleanValue = BOOLDEFAULT
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", booleanValue) Then
                Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = booleanValue
            End If
            obj = Nothing
            dfiValue = Nothing
            If dfi.TryGetValue("RECIPROCALSOFTCREDITMATCHFACTOR", dfiValue) Then
                If dfiValue IsNot Nothing Then
                    obj = dfiValue.Value
                    If (obj IsNot Nothing) AndAlso (obj IsNot DBNull.Value) Then
                        If TypeOf obj Is String Then
                            Me.RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CType(obj, String))
                        Else
                            Me.RECIPROCALSOFTCREDITMATCHFACTOR = CType(obj, Decimal)
                        End If
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Creates the item used for saving. RELATIONSHIPCONSTITUENTID, RECIPROCALCONSTITUENTID and
        ''' the two names are loaded but not written here. Each property is boxed into obj, where an
        ''' empty Nullable becomes Nothing, while the Decimal factors always box to a number, for
        ''' example 0 when never set.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim result As New DataFormItem()

            Dim obj As Object = Nothing
            obj = RECIPROCALTYPECODEID
            result.SetValueIfNotNull("RECIPROCALTYPECODEID", obj)
            obj = RELATIONSHIPTYPECODEID
            result.SetValueIfNotNull("RELATIONSHIPTYPECODEID", obj)
            obj = ISSPOUSE
            result.SetValueIfNotNull("ISSPOUSE", obj)
            obj = STARTDATE
            result.SetValueIfNotNull("STARTDATE", obj)
            obj = ENDDATE
            result.SetValueIfNotNull("ENDDATE", obj)
            obj = PRIMARYSOFTCREDITRELATIONSHIPEXISTS
            result.SetValueIfNotNull("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", obj)
            obj = PRIMARYSOFTCREDITMATCHFACTOR
            result.SetValueIfNotNull("PRIMARYSOFTCREDITMATCHFACTOR", obj)
            obj = RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
            result.SetValueIfNotNull("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", obj)
            obj = RECIPROCALSOFTCREDITMATCHFACTOR
            result.SetValueIfNotNull("RECIPROCALSOFTCREDITMATCHFACTOR", obj)

            Return result
        End Function

        ''' <summary>
        ''' Refills this object from another item with no null check. Fields absent from that item
        ''' keep their current values.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub
#End Region

    End Class
End Namespace
