' Holds the editable values of a relationship record between an individual and a group, and moves
' them between this object and a DataFormItem. SetValues reads named fields out of a DataFormItem
' into the typed properties. Every constructor that receives data, and the
' SetValuesFromDataFormItem override, goes through SetValues. BuildDataFormItemForSave works in
' the other direction for ToDataFormItem and writes only some of the properties.
' DataFormInstanceID returns RelationshipIndividualToGroupEditForm.SpecId, so this data object and
' that form use the same spec identifier.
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
    ''' Sealed value carrier derived from EditFormData. Its fields are private and are reached only
    ''' through the properties below, and nothing in this class validates the values they hold.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RelationshipIndividualToGroupEditFormData
        Inherits EditFormData

        ''' <summary>
        ''' The nullable identifier fields have no value until a setter or SetValues assigns one, so
        ''' HasValue is False on a new object.
        ''' </summary>
        Dim _RELATIONSHIPCONSTITUENTID As Nullable(Of Guid)
        Dim _RECIPROCALCONSTITUENTID As Nullable(Of Guid)
        Dim _RECIPROCALTYPECODEID As Nullable(Of Guid)
        Dim _RELATIONSHIPTYPECODEID As Nullable(Of Guid)
        Dim _STARTDATE As Nullable(Of Date)
        Dim _ENDDATE As Nullable(Of Date)
        Dim _CONSTITUENTNAME As String
        Dim _RECIPROCALCONSTITUENTNAME As String
        Dim _COMMENTS As String
        Dim _CONSTITUENTTYPE As Nullable(Of Integer)
        Dim _PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Nullable(Of Boolean)
        ''' <summary>
        ''' The two match factors are plain Decimal, not Nullable, so they start at 0 and can never
        ''' be empty. A load that supplies no usable factor leaves the earlier amount in place,
        ''' which is 0 on a fresh object.
        ''' </summary>
        Dim _PRIMARYSOFTCREDITMATCHFACTOR As Decimal
        Dim _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Nullable(Of Boolean)
        Dim _RECIPROCALSOFTCREDITMATCHFACTOR As Decimal
        Dim _PRIMARYRECOGNITIONTYPECODEID As Nullable(Of Guid)
        Dim _RECIPROCALRECOGNITIONTYPECODEID As Nullable(Of Guid)
        Dim _PRIMARYISCONSTITUENT As Nullable(Of Boolean)

        ''' <summary>
        ''' Passes Nothing to EditFormData as the record ID, which gives an object that is not tied
        ''' to any record and has every property at its default.
        ''' </summary>
        Public Sub New()
            MyBase.New(Nothing)
        End Sub

        ''' <summary>
        ''' Builds the object from a load round trip. The record ID is read from request before
        ''' anything else, so request must not be Nothing. Values are copied from reply.DataFormItem
        ''' only when both the reply and its item exist; otherwise the properties keep their
        ''' defaults.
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
        ''' There is no MyBase.New call here, so the language runs the base class's parameterless
        ''' constructor first. A Nothing item gives an object with default properties instead of a
        ''' failure inside SetValues.
        ''' </summary>
        Public Sub New(ByVal dfi As DataFormItem)
            If dfi IsNot Nothing Then
                SetValues(dfi)
            End If
        End Sub

        ''' <summary>
        ''' Takes the item as XML text and hands it to EditFormData's string overload of
        ''' SetValuesFromDataFormItem. Calling through MyBase binds the call to the base
        ''' implementation.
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
        Public Property COMMENTS() As String
            Get
                Return _COMMENTS
            End Get
            Set(VaL As String)
                _COMMENTS = Val
            End Set
        End Property
        Public Property CONSTITUENTTYPE() As Nullable(Of Integer)
            Get
                Return _CONSTITUENTTYPE
            End Get
            Set(VaL As Nullable(Of Integer))
                _CONSTITUENTTYPE = Val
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
        Public Property PRIMARYRECOGNITIONTYPECODEID() As Nullable(Of Guid)
            Get
                Return _PRIMARYRECOGNITIONTYPECODEID
            End Get
            Set(VaL As Nullable(Of Guid))
                _PRIMARYRECOGNITIONTYPECODEID = Val
            End Set
        End Property
        Public Property RECIPROCALRECOGNITIONTYPECODEID() As Nullable(Of Guid)
            Get
                Return _RECIPROCALRECOGNITIONTYPECODEID
            End Get
            Set(VaL As Nullable(Of Guid))
                _RECIPROCALRECOGNITIONTYPECODEID = Val
            End Set
        End Property
        Public Property PRIMARYISCONSTITUENT() As Nullable(Of Boolean)
            Get
                Return _PRIMARYISCONSTITUENT
            End Get
            Set(VaL As Nullable(Of Boolean))
                _PRIMARYISCONSTITUENT = Val
            End Set
        End Property

#Region " Data management logic "
        ''' <summary>
        ''' Reports RelationshipIndividualToGroupEditForm.SpecId, which ties this data class to its
        ''' form through one shared identifier.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return RelationshipIndividualToGroupEditForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' Satisfies the base class's save contract by delegating to BuildDataFormItemForSave, so
        ''' the returned item holds only the fields that method writes.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' Copies each named field of dfi into the matching property. dfi is dereferenced at once,
        ''' so it must not be Nothing; the constructors check this, but SetValuesFromDataFormItem
        ''' does not. A property changes only when its lookup succeeds. Fields absent from dfi
        ''' therefore keep their earlier values, and a second call with a partial item updates only
        ''' the fields it contains.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            ' False is the starting value for each boolean lookup. It is reset before every call
            ' so that one field's result never carries into the next.
            Const BOOLDEFAULT As Boolean = False
            Dim booleanValue As Boolean
            Dim dateTimeValue As Nullable(Of Date)
            Dim dfiValue As DataFormFieldValue = Nothing
            Dim obj As Object = Nothing
            Dim guidValue As Guid
            Dim stringValue As String = Nothing

            dfiValue = Nothing
            stringValue = Nothing
            ' Each Guid lookup starts from Guid.Empty, and the property is assigned only when the
            ' lookup reports success. A missing field therefore leaves the property as it was
            ' instead of writing Guid.Empty into it.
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
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("COMMENTS", stringValue) Then
                Me.COMMENTS = stringValue
            End If
            obj = Nothing
            dfiValue = Nothing
            ' CONSTITUENTTYPE is read as a raw field value because it may arrive either as text or
            ' as an already typed value. A String goes through
            ' DataListUtility.DataListStringValueToInt, and anything else is cast to Nullable(Of
            ' Integer). A missing field, Nothing or DBNull.Value leaves the property unchanged.
            If dfi.TryGetValue("CONSTITUENTTYPE", dfiValue) Then
                If dfiValue IsNot Nothing Then
                    obj = dfiValue.Value
                    If (obj IsNot Nothing) AndAlso (obj IsNot DBNull.Value) Then
                        If TypeOf obj Is String Then
                            Me.CONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CType(obj, String))
                        Else
                            Me.CONSTITUENTTYPE = CType(obj, Nullable(Of Integer))
                        End If
                    End If
                End If
            End If
            booleanValue = BOOLDEFAULT
            If dfi.TryGetValueForPropertyAssignment("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", booleanValue) Then
                Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = booleanValue
            End If
            obj = Nothing
            dfiValue = Nothing
            ' Uses the same raw pattern as CONSTITUENTTYPE but converts to Decimal: text goes
            ' through DataListStringValueToDec and other values are cast with CType. A missing
            ' field, Nothing or DBNull.Value keeps the previous amount.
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
            ' The reciprocal factor is converted exactly like the primary one, so both sides of
            ' the relationship are read the same way.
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
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PRIMARYRECOGNITIONTYPECODEID", guidValue) Then
                Me.PRIMARYRECOGNITIONTYPECODEID = guidValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALRECOGNITIONTYPECODEID", guidValue) Then
                Me.RECIPROCALRECOGNITIONTYPECODEID = guidValue
            End If
            booleanValue = BOOLDEFAULT
            ' PRIMARYISCONSTITUENT is loaded here but never written back for saving, so it only
            ' travels from the item to this object.
            If dfi.TryGetValueForPropertyAssignment("PRIMARYISCONSTITUENT", booleanValue) Then
                Me.PRIMARYISCONSTITUENT = booleanValue
            End If
        End Sub

        ''' <summary>
        ''' Builds a new DataFormItem from the current properties. Each value is boxed into obj
        ''' first, and a Nullable without a value boxes to Nothing. The Decimal match factors always
        ''' box to a number, so a new object with only STARTDATE set still passes 0 for both
        ''' factors.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim result As New DataFormItem()

            Dim obj As Object = Nothing
            ' RELATIONSHIPCONSTITUENTID, RECIPROCALCONSTITUENTID, CONSTITUENTNAME,
            ' RECIPROCALCONSTITUENTNAME, CONSTITUENTTYPE and PRIMARYISCONSTITUENT are not written
            ' here. Changes made to them on this object are therefore not part of the returned
            ' item.
            obj = RECIPROCALTYPECODEID
            result.SetValueIfNotNull("RECIPROCALTYPECODEID", obj)
            obj = RELATIONSHIPTYPECODEID
            result.SetValueIfNotNull("RELATIONSHIPTYPECODEID", obj)
            obj = STARTDATE
            result.SetValueIfNotNull("STARTDATE", obj)
            obj = ENDDATE
            result.SetValueIfNotNull("ENDDATE", obj)
            obj = COMMENTS
            result.SetValueIfNotNull("COMMENTS", obj)
            obj = PRIMARYSOFTCREDITRELATIONSHIPEXISTS
            result.SetValueIfNotNull("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", obj)
            obj = PRIMARYSOFTCREDITMATCHFACTOR
            result.SetValueIfNotNull("PRIMARYSOFTCREDITMATCHFACTOR", obj)
            obj = RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
            result.SetValueIfNotNull("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", obj)
            obj = RECIPROCALSOFTCREDITMATCHFACTOR
            result.SetValueIfNotNull("RECIPROCALSOFTCREDITMATCHFACTOR", obj)
            obj = PRIMARYRECOGNITIONTYPECODEID
            result.SetValueIfNotNull("PRIMARYRECOGNITIONTYPECODEID", obj)
            obj = RECIPROCALRECOGNITIONTYPECODEID
            result.SetValueIfNotNull("RECIPROCALRECOGNITIONTYPECODEID", obj)

            Return result
        End Function

        ''' <summary>
        ''' Public way to refill an existing object. It passes the item straight to SetValues
        ''' without a null check, and fields missing from the item keep their current values.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub
#End Region

    End Class
End Namespace
