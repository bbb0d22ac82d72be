#Region "Imports"

Imports Eltelix.DorveTec.Workflow.CatalogActivities

#End Region

Namespace CodeTables
''' <summary>
''' Auto generated, do not edit
''' </summary>
<CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.CodeTableEntryGetIdDesigner))> _
Public NotInheritable Class AttributeGroupGetId
	Inherits CodeTableEntryGetId
	Private _codeTableId As Guid = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.CodeTables.[AttributeGroup].CodeTableId

	''' <summary>
	''' Auto generated, do not edit
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecName() As String
		Get
			Return "Attribute Group"
		End Get
	End Property

	''' <summary>
	''' Auto generated, do not edit
	''' </summary>
	Public Overrides ReadOnly Property CatalogSpecDescription() As String
		Get
			Return "Stores translations of attribute group codes."
		End Get
	End Property

	''' <summary>
	''' Auto generated, do not edit
	''' </summary>
	Public Overrides ReadOnly Property CodeTableDbTableName() As String
		Get
			Return "ATTRIBUTEGROUPCODE"
		End Get
	End Property

	''' <summary>
	''' Auto generated, do not edit
	''' </summary>
	Public Overrides ReadOnly Property CodeTableId() As Guid
		Get
			Return Me._codeTableId
		End Get
	End Property

End Class
End Namespace
