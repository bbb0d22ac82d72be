' Carries the site fields of one loaded data form as string properties, populated from a
' DataFormItem that SiteHierarchyViewForm.LoadData fetches through DataFormServices.GetFormData.
' DataFormInstanceID returns that class's spec ID, tying this data type to the request it answers.
' Both data-bearing constructors end in SetValues.
Option Explicit On
Option Strict On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace ViewForms.Site

	''' <summary>
	''' A class to load data for a data form.
	''' </summary>
	''' <remarks>
	''' This data form's specification RECORD ID is "4a3aaad7-89ac-4403-bd3d-c1c1e230b42f"
	''' This code may be regenerated... do not modify.
	''' Please refer to the SiteHierarchyViewForm class for additional usage information.
	''' </remarks>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class SiteHierarchyViewFormData
		Inherits ViewFormData
		
		
		Public Sub New()
			MyBase.New
		End Sub

        ''' <summary>
        ''' Skips all reads if the reply or its DataFormItem is Nothing, which gives an object whose
        ''' seven properties are all Nothing.
        ''' </summary>
        Public Sub New(ByVal reply As DataFormLoadReply)
            MyBase.New()
            If reply Is Nothing = False AndAlso reply.DataFormItem Is Nothing = False Then
                SetValues(dfi:=reply.DataFormItem)
            End If
        End Sub

		''' <summary>
		''' The string argument resolves to a SetValuesFromDataFormItem overload that takes the XML
		''' text, not to the DataFormItem override below.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml as String)
            MyBase.New()
			SetValuesFromDataFormItem(dataFormItemXml)
		End Sub

		Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
			Get
				Return SiteHierarchyViewForm.SpecId
			End Get
		End Property

		''' <summary>
		''' All seven fields are read as strings, including SITEID and SITETYPECODE. A field is
		''' copied only when its lookup succeeds, and strValue is reset to Nothing before each
		''' lookup so no earlier value is reused.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As XmlTypes.DataForms.DataFormItem)
			Dim dfv As XmlTypes.DataForms.DataFormFieldValue = Nothing
			Dim val As Object = Nothing
			
			Dim strValue As String = Nothing
			
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("NAME", strValue) Then NAME = strValue
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SITETYPECODE", strValue) Then SITETYPECODE = strValue
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SHORTNAME", strValue) Then SHORTNAME = strValue
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SITEID", strValue) Then SITEID = strValue
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ACRONYM", strValue) Then ACRONYM = strValue
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SITEPATH", strValue) Then SITEPATH = strValue
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", strValue) Then DESCRIPTION = strValue
			
		End Sub


		Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem as XmlTypes.DataForms.DataFormItem)
			SetValues(dfi:=dataFormItem)
		End Sub

		Public Property NAME As System.String

		Public Property SITETYPECODE As System.String

		Public Property SHORTNAME As System.String

		Public Property SITEID As System.String

		Public Property ACRONYM As System.String

		Public Property SITEPATH As System.String

		Public Property DESCRIPTION As System.String

	End Class
End Namespace
