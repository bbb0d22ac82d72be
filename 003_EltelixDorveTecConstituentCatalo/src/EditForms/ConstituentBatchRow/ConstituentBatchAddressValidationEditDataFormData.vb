' Carries the address fields of a constituent batch row's address validation edit form and moves
' them between properties and a DataFormItem. Every load route (a load reply, a DataFormItem, XML
' text or the SetValuesFromDataFormItem override) ends in SetValues. SetValues copies a field only
' when the item supplies a usable value. BuildDataFormItemForSave, reached through ToDataFormItem,
' writes the values back and skips any that are Nothing. DataFormInstanceID links the data to the
' SpecId of ConstituentBatchAddressValidationEditDataForm, whose LoadData methods return this
' type.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.ConstituentBatchRow
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentBatchAddressValidationEditDataFormData
        Inherits EditFormData

        ''' <summary>
        ''' All twelve backing fields are nullable or reference types. Each starts as Nothing and
        ''' stays so until SetValues or a setter gives it a value.
        ''' </summary>
        Private _ADDRESS_COUNTRYID As System.Nullable(Of System.Guid)
        Private _ADDRESS_ADDRESSBLOCK As String
        Private _ADDRESS_CITY As String
        Private _ADDRESS_STATEID As System.Nullable(Of System.Guid)
        Private _ADDRESS_POSTCODE As String
        Private _ADDRESS_CART As String
        Private _ADDRESS_DPC As String
        Private _ADDRESS_LOT As String
        Private _ADDRESS_CONGRESSIONALDISTRICTCODEID As System.Nullable(Of System.Guid)
        Private _ADDRESS_CERTIFICATIONDATA As System.Nullable(Of Integer)
        Private _ADDRESS_COUNTYCODEID As System.Nullable(Of System.Guid)
        Private _ADDRESS_OMITFROMVALIDATION As System.Nullable(Of Boolean)

        ''' Creates a new instance of ConstituentBatchAddressValidationEditDataFormData
        Public Sub New()
            ' The String cast binds the base constructor that takes a record ID and passes Nothing
            ' as that ID.
            MyBase.New(CType(Nothing, String))
        End Sub

        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            ' request must not be Nothing, since its RecordID is read before anything else. A
            ' Nothing reply or reply item leaves all fields unset.
            MyBase.New(request.RecordID)
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                SetValues(reply.DataFormItem)
            End If
        End Sub

        ''' Creates a new instance of ConstituentBatchAddressValidationEditDataFormData
        Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            MyBase.New()
            ' A Nothing item gives an empty instance instead of failing inside SetValues.
            If dfi IsNot Nothing Then
                SetValues(dfi)
            End If
        End Sub

        ''' Creates a new instance of ConstituentBatchAddressValidationEditDataFormData
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New()
            ' Sends the XML text to the string overload of SetValuesFromDataFormItem inherited
            ' from EditFormData.
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Property ADDRESS_COUNTRYID() As System.Nullable(Of System.Guid)
            Get
                Return _ADDRESS_COUNTRYID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _ADDRESS_COUNTRYID = value
            End Set
        End Property

        Public Property ADDRESS_ADDRESSBLOCK() As String
            Get
                Return _ADDRESS_ADDRESSBLOCK
            End Get
            Set(ByVal value As String)
                _ADDRESS_ADDRESSBLOCK = value
            End Set
        End Property

        Public Property ADDRESS_CITY() As String
            Get
                Return _ADDRESS_CITY
            End Get
            Set(ByVal value As String)
                _ADDRESS_CITY = value
            End Set
        End Property

        Public Property ADDRESS_STATEID() As System.Nullable(Of System.Guid)
            Get
                Return _ADDRESS_STATEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _ADDRESS_STATEID = value
            End Set
        End Property

        Public Property ADDRESS_POSTCODE() As String
            Get
                Return _ADDRESS_POSTCODE
            End Get
            Set(ByVal value As String)
                _ADDRESS_POSTCODE = value
            End Set
        End Property

        Public Property ADDRESS_CART() As String
            Get
                Return _ADDRESS_CART
            End Get
            Set(ByVal value As String)
                _ADDRESS_CART = value
            End Set
        End Property

        Public Property ADDRESS_DPC() As String
            Get
                Return _ADDRESS_DPC
            End Get
            Set(ByVal value As String)
                _ADDRESS_DPC = value
            End Set
        End Property

        Public Property ADDRESS_LOT() As String
            Get
                Return _ADDRESS_LOT
            End Get
            Set(ByVal value As String)
                _ADDRESS_LOT = value
            End Set
        End Property

        Public Property ADDRESS_CONGRESSIONALDISTRICTCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _ADDRESS_CONGRESSIONALDISTRICTCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _ADDRESS_CONGRESSIONALDISTRICTCODEID = value
            End Set
        End Property

        Public Property ADDRESS_CERTIFICATIONDATA() As System.Nullable(Of Integer)
            Get
                Return _ADDRESS_CERTIFICATIONDATA
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                _ADDRESS_CERTIFICATIONDATA = value
            End Set
        End Property

        Public Property ADDRESS_COUNTYCODEID() As System.Nullable(Of System.Guid)
            Get
                Return _ADDRESS_COUNTYCODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _ADDRESS_COUNTYCODEID = value
            End Set
        End Property

        ''' <summary>
        ''' A nullable Boolean, so an unloaded flag stays Nothing rather than reading as False.
        ''' </summary>
        Public Property ADDRESS_OMITFROMVALIDATION() As System.Nullable(Of Boolean)
            Get
                Return _ADDRESS_OMITFROMVALIDATION
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _ADDRESS_OMITFROMVALIDATION = value
            End Set
        End Property

        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                ' The form ID comes from the companion class's SpecId, the same value its
                ' CreateLoadRequest passes to DataFormServices.
                Return ConstituentBatchAddressValidationEditDataForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' The save path. The item is rebuilt from the current property values on each call.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        ''' Sets all fields from the data form item.
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' Each field is assigned only when its lookup succeeds, so a field missing from the
            ' item keeps the property's current value. stringValue and guidValue are reset before
            ' each lookup so every lookup starts from Nothing or Guid.Empty.
            Dim objValue As Object = Nothing
            Dim dff As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim stringValue As String = Nothing

            Dim guidValue As System.Guid = System.Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTRYID", guidValue)) Then
                Me.ADDRESS_COUNTRYID = guidValue
            End If

            stringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("ADDRESS_ADDRESSBLOCK", stringValue)) Then
                Me.ADDRESS_ADDRESSBLOCK = stringValue
            End If

            stringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("ADDRESS_CITY", stringValue)) Then
                Me.ADDRESS_CITY = stringValue
            End If

            guidValue = System.Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("ADDRESS_STATEID", guidValue)) Then
                Me.ADDRESS_STATEID = guidValue
            End If

            stringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("ADDRESS_POSTCODE", stringValue)) Then
                Me.ADDRESS_POSTCODE = stringValue
            End If

            stringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("ADDRESS_CART", stringValue)) Then
                Me.ADDRESS_CART = stringValue
            End If

            stringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("ADDRESS_DPC", stringValue)) Then
                Me.ADDRESS_DPC = stringValue
            End If

            stringValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("ADDRESS_LOT", stringValue)) Then
                Me.ADDRESS_LOT = stringValue
            End If

            guidValue = System.Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("ADDRESS_CONGRESSIONALDISTRICTCODEID", guidValue)) Then
                Me.ADDRESS_CONGRESSIONALDISTRICTCODEID = guidValue
            End If

            ' Certification data is read through the raw field value. Nothing and DBNull are
            ' skipped, and a string is parsed with DataListStringValueToInt. Any other object, for
            ' example a boxed Integer 7, is converted at run time and stored as 7.
            objValue = Nothing
            dff = Nothing
            If (dfi.TryGetValue("ADDRESS_CERTIFICATIONDATA", dff)) Then
                If dff IsNot Nothing Then
                    objValue = dff.Value
                    If (objValue IsNot Nothing AndAlso objValue IsNot System.DBNull.Value) Then
                        If (TypeOf (objValue) Is String) Then
                            Me.ADDRESS_CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(objValue, String))
                        Else
                            Me.ADDRESS_CERTIFICATIONDATA = objValue
                        End If
                    End If
                End If
            End If

            guidValue = System.Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("ADDRESS_COUNTYCODEID", guidValue)) Then
                Me.ADDRESS_COUNTYCODEID = guidValue
            End If

            ' Read into a plain Boolean, so a successful lookup always yields True or False. The
            ' property stays Nothing only when the lookup fails.
            Dim boolValue As Boolean = False
            If (dfi.TryGetValueForPropertyAssignment("ADDRESS_OMITFROMVALIDATION", boolValue)) Then
                Me.ADDRESS_OMITFROMVALIDATION = boolValue
            End If

        End Sub

        ''' Builds a DataFormItem from the current values.
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' Each value is boxed into objValue before SetValueIfNotNull. A Nullable with no value
            ' boxes to Nothing, and so does a Nothing string.
            Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

            Dim objValue As Object = Nothing

            objValue = Me.ADDRESS_COUNTRYID
            dfi.SetValueIfNotNull("ADDRESS_COUNTRYID", objValue)

            objValue = Me.ADDRESS_ADDRESSBLOCK
            dfi.SetValueIfNotNull("ADDRESS_ADDRESSBLOCK", objValue)

            objValue = Me.ADDRESS_CITY
            dfi.SetValueIfNotNull("ADDRESS_CITY", objValue)

            objValue = Me.ADDRESS_STATEID
            dfi.SetValueIfNotNull("ADDRESS_STATEID", objValue)

            objValue = Me.ADDRESS_POSTCODE
            dfi.SetValueIfNotNull("ADDRESS_POSTCODE", objValue)

            objValue = Me.ADDRESS_CART
            dfi.SetValueIfNotNull("ADDRESS_CART", objValue)

            objValue = Me.ADDRESS_DPC
            dfi.SetValueIfNotNull("ADDRESS_DPC", objValue)

            objValue = Me.ADDRESS_LOT
            dfi.SetValueIfNotNull("ADDRESS_LOT", objValue)

            objValue = Me.ADDRESS_CONGRESSIONALDISTRICTCODEID
            dfi.SetValueIfNotNull("ADDRESS_CONGRESSIONALDISTRICTCODEID", objValue)

            ' The certification value is sent as its Integer value, not in the string form that
            ' SetValues can also accept.
            objValue = Me.ADDRESS_CERTIFICATIONDATA
            dfi.SetValueIfNotNull("ADDRESS_CERTIFICATIONDATA", objValue)

            objValue = Me.ADDRESS_COUNTYCODEID
            ' The last field written. ADDRESS_OMITFROMVALIDATION is loaded by SetValues but has no
            ' write here, so it is not part of the save item.
            dfi.SetValueIfNotNull("ADDRESS_COUNTYCODEID", objValue)

            Return dfi
        End Function

        ''' <summary>
        ''' Base-class loads that pass a DataFormItem reach the same SetValues mapping as the
        ''' constructors.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub

    End Class
End Namespace
