' Loads an audit detail view form and turns its reply into a typed object: the audit type, the
' audit date as text, and a list of field changes. AuditDetailViewForm validates a record id,
' builds a load request carrying the form's spec id, and fetches the data through
' DataFormServices. AuditDetailViewFormData maps the scalar fields, then walks the CHANGES
' collection and builds one nested CHANGES_DATAITEM per row through that row's own SetValues. Each
' row can also rebuild a DataFormItem from its values by passing each one through
' SetValueIfNotNull.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System
Imports System.Xml

Namespace ViewForms.Nothing

#Region "Form Service Methods"
	
	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class AuditDetailViewForm

		Private Sub New()
		End Sub

		''' <summary>
		''' This spec id is sent on every request from CreateRequest and is returned by
		''' AuditDetailViewFormData.DataFormInstanceID.
		''' </summary>
		Private Shared ReadOnly _specId As Guid = New Guid("222fb23c-e37f-4541-859c-bd47f45f7ad0")
		Public Shared ReadOnly Property SpecId() As Guid
			Get
				Return _specId
			End Get
		End Property

		Public Overloads Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
			Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
		End Function

		''' <summary>
		''' Validates the id before building the request, then sets RecordID and defers to the
		''' request overload.
		''' </summary>
		Public Overloads Shared Function LoadData(
			provider As DorveTecWebServiceProvider,
			recordId As String) As AuditDetailViewFormData

			DataFormServices.ValidateRecordId(recordId)
			Dim request As DataFormLoadRequest = CreateRequest(provider)
			request.RecordID = recordId

			Return LoadData(provider, request)
		End Function

		''' <summary>
		''' Accepts a caller-built request and returns the typed audit data from DataFormServices.
		''' </summary>
		Public Overloads Shared Function LoadData(
			provider As DorveTecWebServiceProvider,
			request As DataFormLoadRequest) As AuditDetailViewFormData

			Return DataFormServices.GetFormData(Of AuditDetailViewFormData)(provider, request)

        End Function


	End Class
#End Region

#Region "ViewFormData/DataFormItem constructor sets and save sets"

	<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
	Partial Public NotInheritable Class AuditDetailViewFormData
		Inherits ViewFormData


		#Region "AuditDetailViewFormData Declarations - (Field / WebServicesProperty Attribute Name)"
		Private _AUDITTYPE As String
		''' <summary>
		''' AUDITDATE is kept as the string the service sends; no date parsing happens here.
		''' </summary>
		Private _AUDITDATE As String
		''' <summary>
		''' This is a public array field, not a property. It stays Nothing unless CHANGES arrives
		''' with a non-null Items collection, and an empty collection produces an empty array.
		''' </summary>
		Public CHANGES As CHANGES_DATAITEM()
		#End Region

		#Region "AuditDetailViewFormData WebServicesProperty Attributes - (Parameter Direction / IsKey / DataForm Size / DataFormDefault / IsSystemProperty / IsReadOnly)"

		#End Region


		#Region "AuditDetailViewFormData Properties (Name and Type) - (Field picklist attribute)"
        Public Property AUDITTYPE() As String 

            Get
                Return _AUDITTYPE
            End Get
            Set(ByVal value As String)
                _AUDITTYPE = value
            End Set
        End Property

        Public Property AUDITDATE() As String 

            Get
                Return _AUDITDATE
            End Get
            Set(ByVal value As String)
                _AUDITDATE = value
            End Set
        End Property
        #End Region

        #Region "AuditDetailViewFormData Constructors - (New ViewFormData, ViewFormData from Response, ViewFormData from ViewFormItemXML)"

		Public Sub New()
		End Sub
		''' <summary>
		''' A missing reply or DataFormItem leaves AUDITTYPE, AUDITDATE and CHANGES all Nothing.
		''' </summary>
		Public Sub New(reply As DataFormLoadReply)
			If Not reply Is Nothing AndAlso Not reply.DataFormItem Is Nothing Then
				SetValues(reply.DataFormItem)
			End If
		End Sub
		Public Sub New(dataFormItemXml As String)
			SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		#End Region

		#Region "AuditDetailViewFormData DataFormInstanceID Override - (Returns DataForm SpecID)"
		Public Overrides ReadOnly Property DataFormInstanceID() As Guid

			Get
				Return AuditDetailViewForm.SpecID
			End Get
		End Property
		#End Region

		#Region "AuditDetailViewFormData SetValues (from DataFormItem) - (Property Copy from DataFormItem)"

		''' <summary>
		''' The scalar fields follow the usual rule and are written only on a successful lookup.
		''' CHANGES needs separate handling because it holds nested rows.
		''' </summary>
		Friend Sub SetValues(dfi As DataFormItem)
			Dim objectValue As Object = Nothing
			Dim dataFormFieldValue As DataFormFieldValue = Nothing
			Dim stringValue As String = Nothing
			Dim dateValue As Date?

			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("AUDITTYPE", stringValue) Then
				Me.AUDITTYPE = stringValue
			End If

			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("AUDITDATE", stringValue) Then
				Me.AUDITDATE = stringValue
			End If

			objectValue = Nothing
			dataFormFieldValue = Nothing
			' CHANGES is a nested collection, so it is read as a raw DataFormFieldValue and its
			' Items are mapped row by row.
			If dfi.TryGetValue("CHANGES", dataFormFieldValue) Then
				If Not (dataFormFieldValue Is Nothing) Then
					objectValue = dataFormFieldValue.Value
					If Not (objectValue Is Nothing) AndAlso objectValue IsNot DBNull.Value Then
						' Items is accessed late-bound on the field value. If Items is Nothing,
						' CHANGES keeps whatever value it already had.
						objectValue = objectValue.Items
						If Not (objectValue Is Nothing) Then
							' Rows are converted in order, so CHANGES(i) matches the i-th item.
							' For example, three items give a three-element array.
							Dim subItemList As New List(Of CHANGES_DATAITEM)
							For Each subItem As DataFormItem In objectValue
								Dim rowItem As New CHANGES_DATAITEM
								rowItem.SetValues(subItem)
								subItemList.Add(rowItem)
							Next
							' The new array replaces CHANGES as a whole, so rows from an earlier
							' load are discarded rather than merged.
							objectValue = subItemList.ToArray
							Me.CHANGES = objectValue
						End If
					End If
				End If
			End If

		End Sub
        #End Region


        #Region "AuditDetailViewFormData SetValuesFromDataFormItem - (Copys values from DataFormItem Xml)"

        Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub
        #End Region

        #Region "AuditDetailViewFormData BuildItemListForSave - (Gets an item set for Save function)"

        #End Region


	End Class
#End Region

#Region "SubFormData Declaration if any"
			
	Partial Public NotInheritable Class AuditDetailViewFormData
		''' <summary>
		''' One row of the CHANGES list, holding the field name together with its old and new value,
		''' all as strings.
		''' </summary>
		Public NotInheritable Class CHANGES_DATAITEM

			#Region "CHANGES_DATAITEM Declarations - (Field / WebServicesProperty Attribute Name)"
			Private _FIELD As String
			Private _OLDVALUE As String
			Private _NEWVALUE As String
			#End Region

			#Region "CHANGES_DATAITEM WebServicesProperty Attributes - (Parameter Direction / IsKey / DataForm Size / DataFormDefault / IsSystemProperty / IsReadOnly)"

			#End Region


			#Region "CHANGES_DATAITEM Properties (Name and Type) - (Field picklist attribute)"
            Public Property FIELD() As String 
                Get
                    Return _FIELD
                End Get
                Set(ByVal value As String)
                    _FIELD = value
                End Set
            End Property

            Public Property OLDVALUE() As String 
                Get
                    Return _OLDVALUE
                End Get
                Set(ByVal value As String)
                    _OLDVALUE = value
                End Set
            End Property

            Public Property NEWVALUE() As String 
                Get
                    Return _NEWVALUE
                End Get
                Set(ByVal value As String)
                    _NEWVALUE = value
                End Set
            End Property
			#End Region


			#Region "CHANGES_DATAITEM SetValues (from DataFormItem) - (Property Copy from DataFormItem)"

			''' <summary>
			''' Uses the same assignment rule as the outer SetValues: only successful lookups write,
			''' so missing columns stay Nothing.
			''' </summary>
			Friend Sub SetValues(dfi As DataFormItem)
				Dim objectValue As Object = Nothing
				Dim dataFormFieldValue As DataFormFieldValue = Nothing
				Dim stringValue As String = Nothing
				Dim dateValue As Date?

				stringValue = Nothing
				If dfi.TryGetValueForPropertyAssignment("FIELD", stringValue) Then
					Me.FIELD = stringValue
				End If

				stringValue = Nothing
				If dfi.TryGetValueForPropertyAssignment("OLDVALUE", stringValue) Then
					Me.OLDVALUE = stringValue
				End If

				stringValue = Nothing
				If dfi.TryGetValueForPropertyAssignment("NEWVALUE", stringValue) Then
					Me.NEWVALUE = stringValue
				End If

			End Sub
            #End Region


            #Region "CHANGES_DATAITEM BuildDataFormItemForSave - (Creates a new DataFormItem from values)"

            ''' <summary>
            ''' Works as the reverse of SetValues. It builds a fresh DataFormItem from the three
            ''' properties, using the same names that SetValues reads, so a row that is read and
            ''' then rebuilt keeps its field names.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As DataFormItem
                Dim subItem As New DataFormItem
                Dim objectValue As Object = Nothing

                objectValue = Me.FIELD
                subItem.SetValueIfNotNull("FIELD", objectValue)

                objectValue = Me.OLDVALUE
                subItem.SetValueIfNotNull("OLDVALUE", objectValue)

                objectValue = Me.NEWVALUE
                subItem.SetValueIfNotNull("NEWVALUE", objectValue)

                Return subItem
            End Function
            #End Region

		End Class
	End Class
#End Region

End Namespace
