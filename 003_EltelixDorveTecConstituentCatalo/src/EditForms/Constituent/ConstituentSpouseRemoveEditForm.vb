#Region "Imports statements"

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

#End Region

Namespace EditForms.Constituent
    ''' <summary>
	''' Data form spec identifier for the Remove spouse edit form data form.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentSpouseRemoveEditForm

		''' <summary>
		''' Only shared members; no instances.
		''' </summary>
		Private Sub New()
		End Sub

		''' <summary>
		''' Identifies the server-side data form. The same value is returned by DataFormInstanceID
		''' and used for every load request built here.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("{e7c8bedb-aa96-43dd-80fd-e3a066cd1eb1}")

		''' <summary>Data form Spec ID</summary>
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		''' <summary>
		''' Creates a preconfigured load request object that may be used to load edit form data
		''' via the static <see cref="ConstituentSpouseRemoveEditForm.LoadData" /> method overload.
		''' </summary>
		''' <param name="provider">The <see cref="DorveTecWebServiceProvider" /> to use for making web service requests.</param>
		Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			' The returned request carries the spec ID but no record ID. Set RecordID before
			' passing it to LoadData.
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		''' <summary>
		''' Loads an typed instance of the '<please enter>' data form.
		''' </summary>
		''' <param name="provider">The <see cref="DorveTecWebServiceProvider" /> to use for making web service requests.</param>
		''' <returns>
		''' Returns a strongly typed <see cref="ConstituentSpouseRemoveEditFormData"/> instance.
		''' </returns>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentSpouseRemoveEditFormData

			Dim request As DataFormLoadRequest = ConstituentSpouseRemoveEditForm.CreateLoadRequest(provider)
			' The record ID goes to the service unchecked; Nothing or an unknown ID is not caught
			' here.
			request.RecordID = recordID

			Return ConstituentSpouseRemoveEditForm.LoadData(provider, request)
		End Function

		''' <summary>
		''' Loads an typed instance of the '<please enter>' data form.
		''' </summary>
		''' <param name="provider">The <see cref="DorveTecWebServiceProvider" /> to use for making web service requests.</param>
		''' <param name="request">The <see cref="DataFormLoadRequest" /> to process.</param>
		''' <returns>
		''' Returns a strongly typed <see cref="ConstituentSpouseRemoveEditFormData"/> instance.
		''' </returns>
		Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituentSpouseRemoveEditFormData
			Return DataFormServices.GetFormData(Of ConstituentSpouseRemoveEditFormData)(provider, request)
		End Function

    End Class

    ''' <summary>
	''' Data form item wrapper for the Remove spouse edit form data form.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class ConstituentSpouseRemoveEditFormData
		Inherits Eltelix.DorveTec.WebAPI.EditFormData

		#Region "Public constructors"

		''' <summary>
		''' Passes Nothing as the record ID, for building form data by hand rather than from a load.
		''' </summary>
		Public Sub New()
			MyBase.New(Nothing)
		End Sub

        ''' <summary>
        ''' The record ID comes from the request even when the reply is Nothing or carries no item.
        ''' In that case every form property stays Nothing.
        ''' </summary>
        Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
            MyBase.New(request.RecordID)

            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                SetValues(reply.DataFormItem)
            End If
        End Sub

		''' <summary>
		''' A Nothing item leaves every property Nothing instead of throwing.
		''' </summary>
		Public Sub New(ByVal dfi As DataFormItem)
			If dfi IsNot Nothing Then
				SetValues(dfi)
			End If
		End Sub

		Public Sub New(ByVal dataFormItemXml As String)
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		#End Region

		#Region "Public properties"

		#Region "Form level Property"

		''' <summary>
		''' Backing store for the <see cref="ConstituentSpouseRemoveEditFormData.HOUSEHOLDNAME" /> property.
		''' </summary>
		Private _HOUSEHOLDNAME As String

        ''' <summary>
        ''' Form property for Data form property "HOUSEHOLDNAME".
        ''' Description : 
        ''' </summary>
        ''' <remarks>
        ''' Form property <see cref="ConstituentSpouseRemoveEditFormData.HOUSEHOLDNAME" /> corresponds to the value of the data form field named <string>.
        ''' </remarks>
        Public Property HOUSEHOLDNAME() As String
            Get
                Return _HOUSEHOLDNAME
            End Get
            Set(ByVal value As String)
                _HOUSEHOLDNAME = value
            End Set
        End Property

		''' <summary>
		''' Backing store for the <see cref="ConstituentSpouseRemoveEditFormData.RELATIONSHIPTYPECODEID" /> property.
		''' </summary>
		Private _RELATIONSHIPTYPECODEID As Guid?

		''' <summary>
		''' Corresponds to the value of the data form field named RELATIONSHIPTYPECODEID.
		''' Description : 
		''' </summary>
		''' <remarks>
		''' Form property <see cref="ConstituentSpouseRemoveEditFormData.RELATIONSHIPTYPECODEID" /> corresponds to the value of the data form field named <string>.
		''' </remarks>
		Public Property RELATIONSHIPTYPECODEID() As Guid?
			Get
				Return _RELATIONSHIPTYPECODEID
			End Get
			Set(ByVal value As Guid?)
				_RELATIONSHIPTYPECODEID = Value
			End Set
		End Property

		''' <summary>
		''' Backing store for the <see cref="ConstituentSpouseRemoveEditFormData.RECIPROCALTYPECODEID" /> property.
		''' </summary>
		Private _RECIPROCALTYPECODEID As Guid?

		''' <summary>
		''' Corresponds to the value of the data form field named RECIPROCALTYPECODEID.
		''' Description : 
		''' </summary>
		''' <remarks>
		''' Form property <see cref="ConstituentSpouseRemoveEditFormData.RECIPROCALTYPECODEID" /> corresponds to the value of the data form field named <string>.
		''' </remarks>
		Public Property RECIPROCALTYPECODEID() As Guid?
			Get
				Return _RECIPROCALTYPECODEID
			End Get
			Set(ByVal value As Guid?)
				_RECIPROCALTYPECODEID = Value
			End Set
		End Property

		''' <summary>
		''' Backing store for the <see cref="ConstituentSpouseRemoveEditFormData.REMOVEDATE" /> property.
		''' </summary>
		Private _REMOVEDATE As Date?

		''' <summary>
		''' Corresponds to the value of the data form field named REMOVEDATE.
		''' Description : 
		''' </summary>
		''' <remarks>
		''' Form property <see cref="ConstituentSpouseRemoveEditFormData.REMOVEDATE" /> corresponds to the value of the data form field named <string>.
		''' </remarks>
		Public Property REMOVEDATE() As Date?
			Get
				Return _REMOVEDATE
			End Get
			Set(ByVal value As Date?)
				_REMOVEDATE = Value
			End Set
		End Property

		''' <summary>
		''' Backing store for the <see cref="ConstituentSpouseRemoveEditFormData.DISSOLVE" /> property.
		''' </summary>
		Private _DISSOLVE As Boolean?

		''' <summary>
		''' Corresponds to the value of the data form field named DISSOLVE.
		''' Description : 
		''' </summary>
		''' <remarks>
		''' Form property <see cref="ConstituentSpouseRemoveEditFormData.DISSOLVE" /> corresponds to the value of the data form field named <string>.
		''' </remarks>
		Public Property DISSOLVE() As Boolean?
			Get
				Return _DISSOLVE
			End Get
			Set(ByVal value As Boolean?)
				_DISSOLVE = Value
			End Set
		End Property

		''' <summary>
		''' Backing store for the <see cref="ConstituentSpouseRemoveEditFormData.DISSOLVEREASONCODEID" /> property.
		''' </summary>
		Private _DISSOLVEREASONCODEID As Guid?

		''' <summary>
		''' Corresponds to the value of the data form field named DISSOLVEREASONCODEID.
		''' Description : 
		''' </summary>
		''' <remarks>
		''' Form property <see cref="ConstituentSpouseRemoveEditFormData.DISSOLVEREASONCODEID" /> corresponds to the value of the data form field named <string>.
		''' </remarks>
		Public Property DISSOLVEREASONCODEID() As Guid?
			Get
				Return _DISSOLVEREASONCODEID
			End Get
			Set(ByVal value As Guid?)
				_DISSOLVEREASONCODEID = Value
			End Set
		End Property

		''' <summary>
		''' Backing store for the <see cref="ConstituentSpouseRemoveEditFormData.CONSTITUENTNAME" /> property.
		''' </summary>
		Private _CONSTITUENTNAME As String

        ''' <summary>
        ''' Form property for Data form property "CONSTITUENTNAME".
        ''' Description : 
        ''' </summary>
        ''' <remarks>
        ''' Form property <see cref="ConstituentSpouseRemoveEditFormData.CONSTITUENTNAME" /> corresponds to the value of the data form field named <string>.
        ''' </remarks>
        Public Property CONSTITUENTNAME() As String
            Get
                Return _CONSTITUENTNAME
            End Get
            Set(ByVal value As String)
                _CONSTITUENTNAME = value
            End Set
        End Property

        ''' <summary>
        ''' Backing store for the <see cref="ConstituentSpouseRemoveEditFormData.SPOUSENAME" /> property.
        ''' </summary>
        Private _SPOUSENAME As String

        ''' <summary>
        ''' Form property for Data form property "SPOUSENAME".
        ''' Description : 
        ''' </summary>
        ''' <remarks>
        ''' Form property <see cref="ConstituentSpouseRemoveEditFormData.SPOUSENAME" /> corresponds to the value of the data form field named <string>.
        ''' </remarks>
        Public Property SPOUSENAME() As String
            Get
                Return _SPOUSENAME
            End Get
            Set(ByVal value As String)
                _SPOUSENAME = value
            End Set
        End Property

		''' <summary>
		''' Backing store for the <see cref="ConstituentSpouseRemoveEditFormData.CONSTITUENTTYPE" /> property.
		''' </summary>
		Private _CONSTITUENTTYPE As Int32?

		''' <summary>
		''' Corresponds to the value of the data form field named CONSTITUENTTYPE.
		''' Description : 
		''' </summary>
		''' <remarks>
		''' Form property <see cref="ConstituentSpouseRemoveEditFormData.CONSTITUENTTYPE" /> corresponds to the value of the data form field named <string>.
		''' </remarks>
		Public Property CONSTITUENTTYPE() As Int32?
			Get
				Return _CONSTITUENTTYPE
			End Get
			Set(ByVal value As Int32?)
				_CONSTITUENTTYPE = Value
			End Set
		End Property

		''' <summary>
		''' Backing store for the <see cref="ConstituentSpouseRemoveEditFormData.SPOUSEID" /> property.
		''' </summary>
		Private _SPOUSEID As Guid?

		''' <summary>
		''' Corresponds to the value of the data form field named SPOUSEID.
		''' Description : 
		''' </summary>
		''' <remarks>
		''' Form property <see cref="ConstituentSpouseRemoveEditFormData.SPOUSEID" /> corresponds to the value of the data form field named <string>.
		''' </remarks>
		Public Property SPOUSEID() As Guid?
			Get
				Return _SPOUSEID
			End Get
			Set(ByVal value As Guid?)
				_SPOUSEID = Value
			End Set
		End Property

		#End Region

		#End Region

		#Region "Base class overrides"

		''' <summary>
		''' Ties this data to the same spec the wrapper loads with; both read _specId.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return ConstituentSpouseRemoveEditForm.SpecId
			End Get
		End Property

		''' <summary>
		''' Saving builds a new item from the editable fields rather than reusing the loaded one.
		''' </summary>
		Public Overrides Function ToDataFormItem() As DataFormItem
			Return BuildDataFormItemForSave()
		End Function
		#End Region

		#Region "Private methods"

		''' <summary>
		''' Assigns only the fields the item actually carries. A field missing from the item leaves
		''' its property as it was, so calling this on a filled instance merges values instead of
		''' clearing them.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)

			Dim value As Object = Nothing
            Dim dfvalue As DataFormFieldValue = Nothing

			Dim svalue As String = Nothing
			Dim guidValue As Guid = Nothing
			' Not nullable, so once DISSOLVE is found it is set to True or False. It can never
			' come back from a load as Nothing.
			Dim booleanValue As Boolean = Nothing
			Dim dateTimeValue As Date? = Nothing

			#Region "HOUSEHOLDNAME"

			svalue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("HOUSEHOLDNAME", svalue) = True) Then

				Me.HOUSEHOLDNAME = svalue

			End If

            #End Region

			#Region "RELATIONSHIPTYPECODEID"

            ' Reset before each field so a read never starts from the previous field's Guid.
            ' guidValue is not nullable, so a found field always sets a non-null Guid.
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", guidValue) = True Then
				Me.RELATIONSHIPTYPECODEID = guidValue
			End If

			#End Region

			#Region "RECIPROCALTYPECODEID"

            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", guidValue) = True Then
				Me.RECIPROCALTYPECODEID = guidValue
			End If

			#End Region

			#Region "REMOVEDATE"

            ' dateTimeValue is nullable, so unlike the Boolean and Guid fields, REMOVEDATE may be
            ' set to Nothing when the read succeeds with no value.
            dateTimeValue = Nothing

            If dfi.TryGetValueForPropertyAssignment("REMOVEDATE", dateTimeValue) = True Then

                Me.REMOVEDATE = dateTimeValue
			End If

			#End Region

			#Region "DISSOLVE"

			booleanValue = Nothing
			If (dfi.TryGetValueForPropertyAssignment("DISSOLVE", booleanValue) = True) Then

				Me.DISSOLVE = booleanValue

			End If

            #End Region

			#Region "DISSOLVEREASONCODEID"

			guidValue = Guid.Empty
			If (dfi.TryGetValueForPropertyAssignment("DISSOLVEREASONCODEID", guidValue) = True) Then

				Me.DISSOLVEREASONCODEID = guidValue

			End If

            #End Region

            #Region "CONSTITUENTNAME"

            svalue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", svalue) = True) Then

                Me.CONSTITUENTNAME = svalue

            End If

            #End Region

            #Region "SPOUSENAME"

            svalue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("SPOUSENAME", svalue) = True) Then

                Me.SPOUSENAME = svalue

            End If

            #End Region


            #Region "CONSTITUENTTYPE"

            ' CONSTITUENTTYPE is read by hand because the raw value may arrive either as a string
            ' from a data list, converted by DataListStringValueToInt, or as an already typed
            ' integer. Nothing and DBNull leave the property unchanged.
            Dim intValueCONSTITUENTTYPE As Int32? = Nothing
            value = Nothing
            dfvalue = Nothing
            If (dfi.TryGetValue("CONSTITUENTTYPE", dfvalue) = True) Then
                If (dfvalue IsNot Nothing) Then
                    value = dfvalue.Value
                    If (value IsNot Nothing AndAlso value IsNot DBNull.Value) Then
                        If TypeOf (value) Is String Then
                            Me.CONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CType(value, String))
                        Else

                            Me.CONSTITUENTTYPE = If(value Is Nothing, intValueCONSTITUENTTYPE, CType(value, Int32?))

                        End If
                    End If
                End If
            End If

            #End Region

            #Region "SPOUSEID"

            guidValue = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("SPOUSEID", guidValue) = True) Then

                Me.SPOUSEID = guidValue

            End If

            #End Region

        End Sub

        ''' <summary>
        ''' Only the five editable fields are written back. HOUSEHOLDNAME, CONSTITUENTNAME,
        ''' SPOUSENAME, CONSTITUENTTYPE and SPOUSEID are read on load but never sent, so changing
        ''' them on this object has no effect on the item built here.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dataformitem As DataFormItem = New DataFormItem()
            ' Held as Object so each nullable is boxed. A Guid?, Date? or Boolean? with no value
            ' boxes to Nothing, not to Guid.Empty, False or a default date, and Nothing is what
            ' SetValueIfNotNull receives for unset fields.
            Dim saveValue As Object = Nothing

            #Region "RELATIONSHIPTYPECODEID"

            saveValue = Me.RELATIONSHIPTYPECODEID
            dataformitem.SetValueIfNotNull("RELATIONSHIPTYPECODEID", saveValue)

            #End Region

            #Region "RECIPROCALTYPECODEID"

            saveValue = Me.RECIPROCALTYPECODEID
            dataformitem.SetValueIfNotNull("RECIPROCALTYPECODEID", saveValue)

            #End Region

            #Region "REMOVEDATE"

            saveValue = Me.REMOVEDATE
            dataformitem.SetValueIfNotNull("REMOVEDATE", saveValue)

            #End Region

            #Region "DISSOLVE"

            saveValue = Me.DISSOLVE
            dataformitem.SetValueIfNotNull("DISSOLVE", saveValue)

            #End Region

            #Region "DISSOLVEREASONCODEID"

            saveValue = Me.DISSOLVEREASONCODEID
            dataformitem.SetValueIfNotNull("DISSOLVEREASONCODEID", saveValue)

            #End Region

            Return dataformitem
        End Function

        ''' <summary>
        ''' Loads routed through the base class follow the same merge rules as SetValues.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

        #End Region

    End Class
End Namespace
