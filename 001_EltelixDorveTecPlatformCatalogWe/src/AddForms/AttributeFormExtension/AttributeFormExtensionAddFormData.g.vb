#Region "Using directives"
Imports System.ComponentModel

Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.AttributeFormExtension

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms

#End Region

Namespace AddForms.AttributeFormExtension
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
	Public NotInheritable Class AttributeFormExtensionAddFormData
		Inherits Eltelix.DorveTec.WebAPI.AddFormData
		
		#Region "Constructors"
		Public Sub New()
			MyBase.New()
		End Sub

        Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
            MyBase.New()
            If ((Not (reply) Is Nothing) _
                        AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub

		Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			MyBase.New()
			Me.SetValues(dfi)
		End Sub
		Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New()
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		#End Region

		#Region "Enums"
		Public Enum RENDERSTYLEVALUES
			Tab = 0
			After_Parent = 1
		End Enum

		#End Region

		#Region "Properties"

		Private _EXTENDEDDATAFORMINSTANCEID As System.Nullable(Of System.Guid)

		Public Property EXTENDEDDATAFORMINSTANCEID() As System.Nullable(Of System.Guid)
			Get
				Return Me._EXTENDEDDATAFORMINSTANCEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				Me._EXTENDEDDATAFORMINSTANCEID = value
			End Set
		End Property

		Public ATTRIBUTECATEGORIES As ATTRIBUTECATEGORIES_DATAITEM()

		Private _TABCAPTION As String = "Attributes"

		Public Property TABCAPTION() As String
			Get
				Return Me._TABCAPTION
			End Get
			Set(ByVal value As String)
				Me._TABCAPTION = value
			End Set
		End Property

		Private _RENDERSTYLE As AttributeFormExtensionAddFormData.RENDERSTYLEVALUES = AttributeFormExtensionAddFormData.RENDERSTYLEVALUES.Tab

		Public Property RENDERSTYLE() As AttributeFormExtensionAddFormData.RENDERSTYLEVALUES
			Get
				Return Me._RENDERSTYLE
			End Get
			Set(ByVal value As AttributeFormExtensionAddFormData.RENDERSTYLEVALUES)
				Me._RENDERSTYLE = value
			End Set
		End Property
		
		#End Region

		#Region "Methods"
		
		Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
			Get
				Return AttributeFormExtensionAddForm.SpecId
			End Get
		End Property
		
		Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Return Me.BuildDataFormItemForSave()
		End Function
		
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			If (dfi Is Nothing) Then
				Return
			End If
			Dim targetValue As Object = Nothing
			Dim fieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim tempGuid As System.Guid = System.Guid.Empty
			Dim tempString As String = Nothing
			Dim tempByte As Byte
			tempGuid = System.Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("EXTENDEDDATAFORMINSTANCEID", tempGuid) Then
				Me.EXTENDEDDATAFORMINSTANCEID = tempGuid
			End If
			targetValue = Nothing
			fieldValue = Nothing
			If dfi.TryGetValue("ATTRIBUTECATEGORIES", fieldValue) Then
				If (Not (fieldValue) Is Nothing) Then
					targetValue = fieldValue.Value
					If ((Not (targetValue) Is Nothing) _
								AndAlso (targetValue IsNot DBNull.Value)) Then
						targetValue = targetValue.Items
                        If Not targetValue Is Nothing Then
                            Dim targetObjectList = New System.Collections.Generic.List(Of ATTRIBUTECATEGORIES_DATAITEM)()
                            For Each index As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In targetValue
                                Dim targetObjectInstance As ATTRIBUTECATEGORIES_DATAITEM = New ATTRIBUTECATEGORIES_DATAITEM()
                                targetObjectInstance.SetValues(index)
                                targetObjectList.Add(targetObjectInstance)
                            Next
                            targetValue = targetObjectList.ToArray
                            Me.ATTRIBUTECATEGORIES = CType(targetValue, AttributeFormExtensionAddFormData.ATTRIBUTECATEGORIES_DATAITEM())
                        End If
					End If
				End If
			End If
			tempString = Nothing
			If dfi.TryGetValueForPropertyAssignment("TABCAPTION", tempString) Then
				Me.TABCAPTION = tempString
			End If
			tempByte = CType(0,Byte)
			If dfi.TryGetValueForPropertyAssignment("RENDERSTYLE", tempByte) Then
				Me.RENDERSTYLE = CType(tempByte,AttributeFormExtensionAddFormData.RENDERSTYLEVALUES)
			End If
		End Sub
		Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
			Dim dfiFormData As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
			Dim saveValue As Object = Nothing
			saveValue = Me.EXTENDEDDATAFORMINSTANCEID
			dfiFormData.SetValueIfNotNull("EXTENDEDDATAFORMINSTANCEID", (saveValue))
			saveValue = Me.ATTRIBUTECATEGORIES
			If ((Not (saveValue) Is Nothing) _
						AndAlso (saveValue IsNot DBNull.Value)) Then
				Dim dfiSaveArray As New System.Collections.Generic.List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)()
				For Each index As ATTRIBUTECATEGORIES_DATAITEM In saveValue
					Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = index.BuildDataFormItemForSave()
                    dfiSaveArray.Add(dfi)
				Next
				saveValue = dfiSaveArray.ToArray
			End If
			dfiFormData.SetValueIfNotNull("ATTRIBUTECATEGORIES", (saveValue))
			saveValue = Me.TABCAPTION
			dfiFormData.SetValueIfNotNull("TABCAPTION", (saveValue))
			saveValue = Me.RENDERSTYLE
			dfiFormData.SetValueIfNotNull("RENDERSTYLE", (saveValue))
			Return dfiFormData
		End Function
		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Me.SetValues(dataFormItem)
		End Sub
		
		#End Region

		#Region "Subtypes"
		
		Public NotInheritable Class ATTRIBUTECATEGORIES_DATAITEM
			<DebuggerNonUserCode()> _
			Public Sub New()
				MyBase.New()
			End Sub
			Private _ATTRIBUTECATEGORYID As String
			Public Property ATTRIBUTECATEGORYID() As String
				Get
					Return Me._ATTRIBUTECATEGORYID
				End Get
				Set(ByVal value As String)
					Me._ATTRIBUTECATEGORYID = value
				End Set
			End Property

			Private _NAME As String
			Public Property NAME() As String
				Get
					Return Me._NAME
				End Get
				Set(ByVal value As String)
					Me._NAME = value
				End Set
			End Property

			Private _REQUIRED As System.Nullable(Of Boolean)
			Public Property REQUIRED() As System.Nullable(Of Boolean)
				Get
					Return Me._REQUIRED
				End Get
				Set(ByVal value As System.Nullable(Of Boolean))
					Me._REQUIRED = value
				End Set
			End Property

			Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				Dim targetValue As Object = Nothing
				Dim fieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
				Dim tempString As String = Nothing
				Dim tempBoolean As Boolean
				tempString = Nothing
				If dfi.TryGetValueForPropertyAssignment("ATTRIBUTECATEGORYID", tempString) Then
					Me.ATTRIBUTECATEGORYID = tempString
				End If
				tempString = Nothing
				If dfi.TryGetValueForPropertyAssignment("NAME", tempString) Then
					Me.NAME = tempString
				End If
				tempBoolean = false
				If dfi.TryGetValueForPropertyAssignment("REQUIRED", tempBoolean) Then
					Me.REQUIRED = tempBoolean
				End If
			End Sub
			Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
				Dim retval As new Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
				Dim saveValue As Object = Nothing
				saveValue = Me.ATTRIBUTECATEGORYID
				retval.SetValueIfNotNull("ATTRIBUTECATEGORYID", (saveValue))
				saveValue = Me.REQUIRED
				retval.SetValueIfNotNull("REQUIRED", (saveValue))
				Return retval
			End Function
		End Class

		#End Region

	End Class
End Namespace
