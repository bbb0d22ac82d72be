#If Not EXCLUDE_WEB_FORM_CODE Then

Imports System.Linq
Imports Eltelix.DorveTec.Metadata.XmlTypes

Namespace EditForms.Relationship
    '''
	''' <summary>
	''' The EditForm spec for Relationship OrganizationToOrganizationEditForm
	''' </summary>
	''' <remarks>Form Spec Id 53184C2B-13F1-45C5-9529-D0379CBC769B</remarks>
    '''
 	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class RelationshipOrganizationToOrganizationEditForm
		''' <summary>
		''' The class is used only through shared members; the private constructor stops instances
		''' from being made.
		''' </summary>
		Private Sub New()
		End Sub

		''' <summary>
		''' This must match the spec ID the server holds for this edit form; it is the same GUID
		''' quoted in the class remarks.
		''' </summary>
		Private Shared ReadOnly _specId As New Guid("53184C2B-13F1-45C5-9529-D0379CBC769B")

	    '''
		''' The static strong GUID for this Spec.
		'''
	    Public Shared ReadOnly Property SpecId() As Guid
	        Get
				Return _specId
			End Get
	    End Property

		'''
		''' <summary>
	    ''' Loads and verifies the EditForm specification by SpecId and builds for it a DataFormLoadRequest
		''' </summary>
		''' <param name="provider">a valid DorveTecWebServiceProvider object</param>
		''' <returns>a DataFormLoadRequest object</returns>
		Public Shared Function CreateLoadRequest(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
			' Every request built here is tied to _specId, so whatever the record ID, this edit
			' form is the one loaded.
			Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

	 	''' <summary>
	 	''' This is a shortcut that sets only the record ID on a fresh load request. To change other
	 	''' request settings, build the request and use the overload below.
	 	''' </summary>
	 	Public Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, recordID As String) As RelationshipOrganizationToOrganizationEditFormData
			Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
			request.RecordID = recordID
			Return LoadData(provider, request)
		End Function

	 	Public Shared Function LoadData(provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As RelationshipOrganizationToOrganizationEditFormData
			' The type argument decides which data class the reply is loaded into, so it must stay
			' paired with this spec.
			Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of RelationshipOrganizationToOrganizationEditFormData)(provider, request)
		End Function
	End Class

    '''
	''' <summary>
	''' Represents the data record for Form Spec DataFormInstanceID.
	''' </summary>
	''' <remarks>Use this class to either Edit or Create a data record.
	'''
	''' <p>
	''' For scenarios where you know the record to be edited, simply use it to edit the record with its editor View
	''' Display the desired WebView using the SingleRecordID (for Edit operations) or DefaultValues (for Create operations)
	''' </p>
	'''
	''' <p>
	''' For scenarios where you need to manipulate record data in the middle tier
	''' OR
	''' For scenarios where you need to load a server-bound subform or linklist with data via another data form
	''' <example lang="VB">
	''' Dim formData As ExampleFormData = ExampleForm.LoadData(this.Provider, record.RecordID)
	''' formData.Field = "some value"
	''' formData.Save(this.Provider)
	''' </example>
	''' </p>
	'''
	''' </remarks>
	'''
 	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
	Public NotInheritable Class RelationshipOrganizationToOrganizationEditFormData
		Inherits Eltelix.DorveTec.WebAPI.EditFormData
		Private _RELATIONSHIPCONSTITUENTID As System.Nullable(Of System.Guid)
		Private _RECIPROCALCONSTITUENTID As System.Nullable(Of System.Guid)
		Private _RECIPROCALTYPECODEID As System.Nullable(Of System.Guid)
		Private _RELATIONSHIPTYPECODEID As System.Nullable(Of System.Guid)
		Private _STARTDATE As System.Nullable(Of System.DateTime)
		Private _ENDDATE As System.Nullable(Of System.DateTime)
		Private _CONSTITUENTNAME As String
		Private _RECIPROCALCONSTITUENTNAME As String
		Private _COMMENTS As String
		Private _CONSTITUENTTYPE As System.Nullable(Of Integer)
		Private _ISMATCHINGGIFTRELATIONSHIP As System.Nullable(Of Boolean)
		Private _PRIMARYSOFTCREDITRELATIONSHIPEXISTS As System.Nullable(Of Boolean)
		''' <summary>
		''' This field is not nullable, unlike the flags beside it, so "no value" and 0 look the
		''' same. A load that finds nothing leaves the earlier value here, which is 0 on a new
		''' object.
		''' </summary>
		Private _PRIMARYSOFTCREDITMATCHFACTOR As Decimal
		Private _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As System.Nullable(Of Boolean)
		''' <summary>
		''' This behaves like the primary factor: never Nothing, 0 until a value is loaded, and
		''' always included in a save.
		''' </summary>
		Private _RECIPROCALSOFTCREDITMATCHFACTOR As Decimal
		Private _PRIMARYRECOGNITIONTYPECODEID As System.Nullable(Of System.Guid)
		Private _RECIPROCALRECOGNITIONTYPECODEID As System.Nullable(Of System.Guid)
		Private _PRIMARYISCONSTITUENT As System.Nullable(Of Boolean)
		Private _ISPARENTRELATIONSHIP As System.Nullable(Of Boolean)
		Private _ISPARENTRECIPROCAL As System.Nullable(Of Boolean)
		Private _SETTINGSPARENTORGID As System.Nullable(Of System.Guid)


		Public Sub New()
			' This passes no record ID, as for a new record. All fields start as Nothing except
			' the two match factors, which start at 0.
			MyBase.New(Nothing)
		End Sub

		'''
		''' <summary>
		''' Creates a new instance of the Data Form data record initialized with data from a DataFormItem. over platform boundaries.
		''' </summary>
		'''
		Friend Sub New(reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
			MyBase.New(request.RecordID)
			' A missing reply or DataFormItem gives an object that carries only the request's
			' record ID, with every field at its default.
			If reply isnot nothing AndAlso reply.DataFormItem isnot nothing Then
				SetValues( reply.DataFormItem )
			End If
		End Sub


		''' <summary>
		''' A Nothing item gives an object with default fields rather than an error.
		''' </summary>
		Public Sub New(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			If dfi IsNot Nothing Then
				SetValues(dfi)
			End If
		End Sub

		Public Sub New( dataFormItemXml As String )
			SetValuesFromDataFormItem( dataFormItemXml )
		End Sub

	    '''
	    ''' Public properties assigned metdata
		''' <summary>
	    ''' The RELATIONSHIPCONSTITUENTID property.
	    ''' </summary>
	    ''' <value>A System.Nullable(Of System.Guid).</value>
	    ''' <remarks>Control Info:
		''' Implemented as follows in the original system (WinForms) data form,
		''' Relationship adds the relationship to the current record.  This is usually a key column in the current table.
		''' </remarks>
	    '''
        Public Property RELATIONSHIPCONSTITUENTID As System.Nullable(Of System.Guid)
            Get
                Return _RELATIONSHIPCONSTITUENTID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _RELATIONSHIPCONSTITUENTID = value
            End Set
        End Property
	    '''
	    ''' <summary>
	    ''' The RECIPROCALCONSTITUENTID property.
	    ''' </summary>
	    ''' <value>A System.Nullable(Of System.Guid).</value>
	    ''' <remarks>Control Info:
		''' Implemented as follows in the original system (WinForms) data form,
		''' Constituent ID for the reciprocal relationship.
		''' </remarks>
	    '''
        Public Property RECIPROCALCONSTITUENTID As System.Nullable(Of System.Guid)
            Get
                Return _RECIPROCALCONSTITUENTID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _RECIPROCALCONSTITUENTID = value
            End Set
        End Property
	    '''
	    ''' <summary>
	    ''' The RECIPROCALTYPECODEID property.
	    ''' </summary>
	    ''' <value>A System.Nullable(Of System.Guid).</value>
	    ''' <remarks>Control Info:
		''' Implemented as follows in the original system (WinForms) data form,
		''' Reciprocal Relationship Type -- this is an unrestricted selection from the <b>RELATIONSHIPTYPE</b> code table values.  When a record is selected, be sure to clear any date errors as they may no longer be applicable.  Set the datasource for the reciprocal labels.  Be sure to set the <label>RECIPROCALCONSTITUENTNAME</label> datasource <b>before</b> setting the datasource on the labels.
		''' </remarks>
	    '''
        Public Property RECIPROCALTYPECODEID As System.Nullable(Of System.Guid)
            Get
                Return _RECIPROCALTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _RECIPROCALTYPECODEID = value
            End Set
        End Property
	    '''
	    ''' <summary>
	    ''' The RELATIONSHIPTYPECODEID property.
	    ''' </summary>
	    ''' <value>A System.Nullable(Of System.Guid).</value>
	    ''' <remarks>Control Info:
		''' Implemented as follows in the original system (WinForms) data form,
		''' Relationship type.
		''' </remarks>
	    '''
        Public Property RELATIONSHIPTYPECODEID As System.Nullable(Of System.Guid)
            Get
                Return _RELATIONSHIPTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _RELATIONSHIPTYPECODEID = value
            End Set
        End Property
	    '''
	    ''' <summary>
	    ''' The STARTDATE property.
	    ''' </summary>
	    ''' <value>A System.Nullable(Of System.DateTime).</value>
	    ''' <remarks>Control Info:
		''' Implemented as follows in the original system (WinForms) data form,
		''' Start Date.
		''' </remarks>
	    '''
        Public Property STARTDATE As System.Nullable(Of System.DateTime)
            Get
                Return _STARTDATE
            End Get
            Set(ByVal value As System.Nullable(Of System.DateTime))
                _STARTDATE = value
            End Set
        End Property
	    '''
	    ''' <summary>
	    ''' The ENDDATE property.
	    ''' </summary>
	    ''' <value>A System.Nullable(Of System.DateTime).</value>
	    ''' <remarks>Control Info:
		''' Implemented as follows in the original system (WinForms) data form,
		''' End date.
		''' </remarks>
	    '''
        Public Property ENDDATE As System.Nullable(Of System.DateTime)
            Get
                Return _ENDDATE
            End Get
            Set(ByVal value As System.Nullable(Of System.DateTime))
                _ENDDATE = value
            End Set
        End Property
	    '''
	    ''' <summary>
	    ''' The CONSTITUENTNAME property.
	    ''' </summary>
	    ''' <value>A String.</value>
	    ''' <remarks>Control Info:
		''' Implemented as follows in the original system (WinForms) data form,
		''' Constituent name from address book.  This needs to be updated when code is selected elsewhere on the data form.  It is not editable within this data form.
		''' </remarks>
	    '''
        Public Property CONSTITUENTNAME As String
            Get
                Return _CONSTITUENTNAME
            End Get
            Set(ByVal value As String)
                _CONSTITUENTNAME = value
            End Set
        End Property
	    '''
	    ''' <summary>
	    ''' The RECIPROCALCONSTITUENTNAME property.
	    ''' </summary>
	    ''' <value>A String.</value>
	    ''' <remarks>Control Info:
		''' Implemented as follows in the original system (WinForms) data form,
		''' Reciprocal Constituent name from address book.  This needs to be updated when code is selected elsewhere on the data form.  It is not editable within this data form.
		''' </remarks>
	    '''
        Public Property RECIPROCALCONSTITUENTNAME As String
            Get
                Return _RECIPROCALCONSTITUENTNAME
            End Get
            Set(ByVal value As String)
                _RECIPROCALCONSTITUENTNAME = value
            End Set
        End Property
	    '''
	    ''' <summary>
	    ''' The COMMENTS property.
	    ''' </summary>
	    ''' <value>A String.</value>
	    ''' <remarks>Control Info:
		''' Implemented as follows in the original system (WinForms) data form,
		''' Comments.
		''' </remarks>
	    '''
        Public Property COMMENTS As String
            Get
                Return _COMMENTS
            End Get
            Set(ByVal value As String)
                _COMMENTS = value
            End Set
        End Property
	    '''
	    ''' <summary>
	    ''' The CONSTITUENTTYPE property.
	    ''' </summary>
	    ''' <value>A System.Nullable(Of Integer).</value>
	    ''' <remarks>Control Info:
		''' Implemented as follows in the original system (WinForms) data form,
		'''
		''' When the constituent type field is changed, I need to redetermine what reciprocal types are available.
		''' </remarks>
	    '''
        Public Property CONSTITUENTTYPE As System.Nullable(Of Integer)
            Get
                Return _CONSTITUENTTYPE
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                _CONSTITUENTTYPE = value
            End Set
        End Property
	    '''
	    ''' <summary>
	    ''' The ISMATCHINGGIFTRELATIONSHIP property.
	    ''' </summary>
	    ''' <value>A System.Nullable(Of Boolean).</value>
	    ''' <remarks>Control Info:
		''' Implemented as follows in the original system (WinForms) data form,
		''' Is matching gift.  This box is hidden when primary is an individual
		''' </remarks>
	    '''
        Public Property ISMATCHINGGIFTRELATIONSHIP As System.Nullable(Of Boolean)
            Get
                Return _ISMATCHINGGIFTRELATIONSHIP
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _ISMATCHINGGIFTRELATIONSHIP = value
            End Set
        End Property
	    '''
	    ''' <summary>
	    ''' The PRIMARYSOFTCREDITRELATIONSHIPEXISTS property.
	    ''' </summary>
	    ''' <value>A System.Nullable(Of Boolean).</value>
	    ''' <remarks>Control Info:
		''' Implemented as follows in the original system (WinForms) data form,
		''' Add to primary
		''' </remarks>
	    '''
        Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As System.Nullable(Of Boolean)
            Get
                Return _PRIMARYSOFTCREDITRELATIONSHIPEXISTS
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _PRIMARYSOFTCREDITRELATIONSHIPEXISTS = value
            End Set
        End Property
	    '''
	    ''' <summary>
	    ''' The PRIMARYSOFTCREDITMATCHFACTOR property.
	    ''' </summary>
	    ''' <value>A Decimal.</value>
	    ''' <remarks>Control Info:
		''' Implemented as follows in the original system (WinForms) data form,
		''' Percent to credit to reciprocal constituent
		''' </remarks>
	    '''
        Public Property PRIMARYSOFTCREDITMATCHFACTOR As Decimal
            Get
                Return _PRIMARYSOFTCREDITMATCHFACTOR
            End Get
            Set(ByVal value As Decimal)
                _PRIMARYSOFTCREDITMATCHFACTOR = value
            End Set
        End Property
	    '''
	    ''' <summary>
	    ''' The RECIPROCALSOFTCREDITRELATIONSHIPEXISTS property.
	    ''' </summary>
	    ''' <value>A System.Nullable(Of Boolean).</value>
	    ''' <remarks>Control Info:
		''' Implemented as follows in the original system (WinForms) data form,
		''' Add to reciprocal
		''' </remarks>
	    '''
        Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As System.Nullable(Of Boolean)
            Get
                Return _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = value
            End Set
        End Property
	    '''
	    ''' <summary>
	    ''' The RECIPROCALSOFTCREDITMATCHFACTOR property.
	    ''' </summary>
	    ''' <value>A Decimal.</value>
	    ''' <remarks>Control Info:
		''' Implemented as follows in the original system (WinForms) data form,
		''' Percent to credit to constituent
		''' </remarks>
	    '''
        Public Property RECIPROCALSOFTCREDITMATCHFACTOR As Decimal
            Get
                Return _RECIPROCALSOFTCREDITMATCHFACTOR
            End Get
            Set(ByVal value As Decimal)
                _RECIPROCALSOFTCREDITMATCHFACTOR = value
            End Set
        End Property
	    '''
	    ''' <summary>
	    ''' The PRIMARYRECOGNITIONTYPECODEID property.
	    ''' </summary>
	    ''' <value>A System.Nullable(Of System.Guid).</value>
	    ''' <remarks>Control Info:
		''' Implemented as follows in the original system (WinForms) data form,
		''' Type of recognition
		''' </remarks>
	    '''
        Public Property PRIMARYRECOGNITIONTYPECODEID As System.Nullable(Of System.Guid)
            Get
                Return _PRIMARYRECOGNITIONTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _PRIMARYRECOGNITIONTYPECODEID = value
            End Set
        End Property
	    '''
	    ''' <summary>
	    ''' The RECIPROCALRECOGNITIONTYPECODEID property.
	    ''' </summary>
	    ''' <value>A System.Nullable(Of System.Guid).</value>
	    ''' <remarks>Control Info:
		''' Implemented as follows in the original system (WinForms) data form,
		''' Type of recognition
		''' </remarks>
	    '''
        Public Property RECIPROCALRECOGNITIONTYPECODEID As System.Nullable(Of System.Guid)
            Get
                Return _RECIPROCALRECOGNITIONTYPECODEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _RECIPROCALRECOGNITIONTYPECODEID = value
            End Set
        End Property
	    '''
	    ''' <summary>
	    ''' The PRIMARYISCONSTITUENT property.
	    ''' </summary>
	    ''' <value>A System.Nullable(Of Boolean).</value>
	    ''' <remarks>Control Info:
		''' Implemented as follows in the original system (WinForms) data form,
		''' Is constituent
		''' <p><strong>This flag determines if the constituent record should be editable.  If true enable, else disable.</strong></p>
		''' </remarks>
	    '''
        Public Property PRIMARYISCONSTITUENT As System.Nullable(Of Boolean)
            Get
                Return _PRIMARYISCONSTITUENT
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _PRIMARYISCONSTITUENT = value
            End Set
        End Property
	    '''
	    ''' <summary>
	    ''' The ISPARENTRELATIONSHIP property.
	    ''' </summary>
	    ''' <value>A System.Nullable(Of Boolean).</value>
	    ''' <remarks>Control Info:
		''' Implemented as follows in the original system (WinForms) data form,
		''' Is parent/child relationship
		''' <ul>The following fields are organized for the user, but the IsParentRelationship and IsParent referring to the select constituent, not the current constituent from which you select it.
		''' <li>parent</li>
		''' <li>child</li>
		''' <li>other</li>
		''' </ul>
		''' </remarks>
	    '''
        Public Property ISPARENTRELATIONSHIP As System.Nullable(Of Boolean)
            Get
                Return _ISPARENTRELATIONSHIP
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _ISPARENTRELATIONSHIP = value
            End Set
        End Property
	    '''
	    ''' <summary>
	    ''' The ISPARENTRECIPROCAL property.
	    ''' </summary>
	    ''' <value>A System.Nullable(Of Boolean).</value>
	    ''' <remarks>Control Info:
		''' Implemented as follows in the original system (WinForms) data form,
		''' IsChild
		''' <ul>The following fields are organized for the user, but the IsParentRelationship and IsParent referring to the select constituent, not the current constituent from which you select it.
		''' <li>parent</li>
		''' <li>child</li>
		''' <li>other</li>
		''' </ul>
		''' </remarks>
	    '''
        Public Property ISPARENTRECIPROCAL As System.Nullable(Of Boolean)
            Get
                Return _ISPARENTRECIPROCAL
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _ISPARENTRECIPROCAL = value
            End Set
        End Property
	    '''
	    ''' <summary>
	    ''' The SETTINGSPARENTORGID property.
	    ''' </summary>
	    ''' <value>A System.Nullable(Of System.Guid).</value>
	    ''' <remarks>Control Info:
		''' Implemented as follows in the original system (WinForms) data form,
		''' Reference that a parent/child constituent relationship is set at this level.
		''' </remarks>
	    '''
        Public Property SETTINGSPARENTORGID As System.Nullable(Of System.Guid)
            Get
                Return _SETTINGSPARENTORGID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                _SETTINGSPARENTORGID = value
            End Set
        End Property
	    '''
	    Public Overrides ReadOnly Property DataFormInstanceID() As Guid
	        Get
	            ' This ties the data class to the form spec above. Loads and saves use this ID to
	            ' choose the server form.
	            Return RelationshipOrganizationToOrganizationEditForm.SpecId
	        End Get
	    End Property

		''' <summary>
		''' Saving goes through this method, so the result is the reduced save set, not a copy of
		''' everything SetValues read.
		''' </summary>
		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return BuildDataFormItemForSave()
		End Function

		''' <summary>
		''' Method SetValues.
		''' </summary>
		''' <param name="dfi">Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem</param>
		Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim v As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim sv As String = Nothing
			Dim gv As Guid = Guid.Empty
			Dim dv As System.Nullable(Of DateTime) = Nothing
			Dim boolv As Boolean = False
			Dim val As Object = Nothing

			' Each read below assigns only when the item yields a value. A field missing from dfi
			' keeps the property's current value instead of clearing it, so a second load into the
			' same object merges with the first.
			If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPCONSTITUENTID", gv) Then
                RELATIONSHIPCONSTITUENTID = gv
			End If

			' gv is reset before each Guid read so that a field the item lacks cannot pick up the
			' Guid left over from the previous field.
			gv = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", gv) Then
                RECIPROCALCONSTITUENTID = gv
			End If

			gv = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", gv) Then
                RECIPROCALTYPECODEID = gv
			End If

			gv = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", gv) Then
                RELATIONSHIPTYPECODEID = gv
			End If

			If dfi.TryGetValueForPropertyAssignment("STARTDATE", dv) Then
                STARTDATE = dv
			End If

			If dfi.TryGetValueForPropertyAssignment("ENDDATE", dv) Then
                ENDDATE = dv
			End If

			sv = Nothing
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", sv) Then
                CONSTITUENTNAME = sv
			End If

			sv = Nothing
			If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTNAME", sv) Then
                RECIPROCALCONSTITUENTNAME = sv
			End If

			sv = Nothing
			If dfi.TryGetValueForPropertyAssignment("COMMENTS", sv) Then
                COMMENTS = sv
			End If

			val = Nothing
			v = Nothing
			' CONSTITUENTTYPE is read by hand because its value may arrive either as a data-list
			' string or as a typed value. Nothing and DBNull leave the property untouched.
			If dfi.TryGetValue("CONSTITUENTTYPE", v) Then
				If v IsNot Nothing Then
					val = v.Value
					If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
						If TypeOf val Is String Then
							CONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CType(val, String))
						Else
                            CONSTITUENTTYPE = CType(val, System.Nullable(Of Integer))
						End If
					End If
				End If
			End If

			' boolv is reset before each flag read so a flag the item lacks cannot inherit the
			' previous flag's value.
			boolv = False
			If dfi.TryGetValueForPropertyAssignment("ISMATCHINGGIFTRELATIONSHIP", boolv) Then
                ISMATCHINGGIFTRELATIONSHIP = boolv
			End If

			boolv = False
			If dfi.TryGetValueForPropertyAssignment("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", boolv) Then
                PRIMARYSOFTCREDITRELATIONSHIPEXISTS = boolv
			End If

			' val and v are cleared so the checks below cannot see the previous field's value.
			val = Nothing
			v = Nothing
			' This uses the same string-or-typed handling as CONSTITUENTTYPE. A string goes
			' through DataListStringValueToDec, and anything else is converted with CType.
			If dfi.TryGetValue("PRIMARYSOFTCREDITMATCHFACTOR", v) Then
				If v IsNot Nothing Then
					val = v.Value
					If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
						If TypeOf val Is String Then
							PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CStr(val))
						Else
							PRIMARYSOFTCREDITMATCHFACTOR = CType(val, Decimal)
						End If
					End If
				End If
			End If

			boolv = False
			If dfi.TryGetValueForPropertyAssignment("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", boolv) Then
                RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = boolv
			End If

			val = Nothing
			v = Nothing
			If dfi.TryGetValue("RECIPROCALSOFTCREDITMATCHFACTOR", v) Then
				If v IsNot Nothing Then
					val = v.Value
					If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
						If TypeOf val Is String Then
							RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CStr(val))
						Else
							RECIPROCALSOFTCREDITMATCHFACTOR = CType(val, Decimal)
						End If
					End If
				End If
			End If

			gv = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("PRIMARYRECOGNITIONTYPECODEID", gv) Then
                PRIMARYRECOGNITIONTYPECODEID = gv
			End If

			gv = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("RECIPROCALRECOGNITIONTYPECODEID", gv) Then
                RECIPROCALRECOGNITIONTYPECODEID = gv
			End If

			boolv = False
			If dfi.TryGetValueForPropertyAssignment("PRIMARYISCONSTITUENT", boolv) Then
                PRIMARYISCONSTITUENT = boolv
			End If

			boolv = False
			If dfi.TryGetValueForPropertyAssignment("ISPARENTRELATIONSHIP", boolv) Then
                ISPARENTRELATIONSHIP = boolv
			End If

			boolv = False
			If dfi.TryGetValueForPropertyAssignment("ISPARENTRECIPROCAL", boolv) Then
                ISPARENTRECIPROCAL = boolv
			End If

			gv = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("SETTINGSPARENTORGID", gv) Then
                SETTINGSPARENTORGID = gv
			End If

		End Sub


		'''
		''' BuildDataFormItemForSave() makes a DataFormItem that can be saved using DataListDataFormServiceClient.SaveFormData().
		''' All Specified-metadata Fields on the DataForm will be saved.
		'''
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			' Only fourteen of the twenty-one fields are written here. RELATIONSHIPCONSTITUENTID,
			' RECIPROCALCONSTITUENTID, CONSTITUENTNAME, RECIPROCALCONSTITUENTNAME,
			' CONSTITUENTTYPE, PRIMARYISCONSTITUENT and SETTINGSPARENTORGID are read by SetValues
			' but never sent back. Changing them on this object has no effect on a save.
			Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
			' temp is typed Object, so each value is boxed. A Nullable with no value boxes to
			' Nothing. An unset date, flag or code ID therefore reaches SetValueIfNotNull as
			' Nothing, not as False or Guid.Empty.
			Dim temp As Object = Nothing
			temp = RECIPROCALTYPECODEID
			dfi.SetValueIfNotNull("RECIPROCALTYPECODEID", temp)
			temp = RELATIONSHIPTYPECODEID
			dfi.SetValueIfNotNull("RELATIONSHIPTYPECODEID", temp)
			temp = STARTDATE
			dfi.SetValueIfNotNull("STARTDATE", temp)
			temp = ENDDATE
			dfi.SetValueIfNotNull("ENDDATE", temp)
			temp = COMMENTS
			dfi.SetValueIfNotNull("COMMENTS", temp)
			temp = ISMATCHINGGIFTRELATIONSHIP
			dfi.SetValueIfNotNull("ISMATCHINGGIFTRELATIONSHIP", temp)
			temp = PRIMARYSOFTCREDITRELATIONSHIPEXISTS
			dfi.SetValueIfNotNull("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", temp)
			' The match factors are plain Decimal and never box to Nothing, so they are always
			' included. A factor that was never loaded goes out as 0.
			temp = PRIMARYSOFTCREDITMATCHFACTOR
			dfi.SetValueIfNotNull("PRIMARYSOFTCREDITMATCHFACTOR", temp)
			temp = RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
			dfi.SetValueIfNotNull("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", temp)
			temp = RECIPROCALSOFTCREDITMATCHFACTOR
			dfi.SetValueIfNotNull("RECIPROCALSOFTCREDITMATCHFACTOR", temp)
			temp = PRIMARYRECOGNITIONTYPECODEID
			dfi.SetValueIfNotNull("PRIMARYRECOGNITIONTYPECODEID", temp)
			temp = RECIPROCALRECOGNITIONTYPECODEID
			dfi.SetValueIfNotNull("RECIPROCALRECOGNITIONTYPECODEID", temp)
			temp = ISPARENTRELATIONSHIP
			dfi.SetValueIfNotNull("ISPARENTRELATIONSHIP", temp)
			temp = ISPARENTRECIPROCAL
			dfi.SetValueIfNotNull("ISPARENTRECIPROCAL", temp)
			Return dfi
		End Function

	    ''' <summary>
	    ''' Unlike the DataFormItem constructor, this has no Nothing check. SetValues calls methods
	    ''' on the item directly, so callers must pass a real item.
	    ''' </summary>
	    Public Overrides Sub SetValuesFromDataFormItem( dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem )
	        SetValues( dataFormItem )
	    End Sub
	End Class
End Namespace
#End If
