' Carries the EMAILSUBJECT and EMAILBODY parameters for the status-changed alert operation and
' turns them into a DataFormItem for a request's Parameters field. BuildDataFormItem is Friend and
' is called from that operation's parameter overload of ExecuteOperation.
#Region "Namespaces"

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.DataForms
Imports Eltelix.DorveTec.WebAPI.Metadata
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.XmlTypes.Metadata

#End Region

Namespace RecordOperations.KPIInstance
  ''' <summary>
  ''' Marked Serializable so instances can go through standard .NET serialization.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  <Serializable()> _
  Public NotInheritable Class KPIInstanceCreateStatusChangedAlertParamData

#Region "Properties"

		Private _EMAILSUBJECT As String
		Public Property EMAILSUBJECT() As String
			Get
				Return _EMAILSUBJECT
			End Get
			Set(ByVal value As String)
				_EMAILSUBJECT = value
			End Set
		End Property

		Private _EMAILBODY As String
		Public Property EMAILBODY() As String
			Get
				Return _EMAILBODY
			End Get
			Set(ByVal value As String)
				_EMAILBODY = value
			End Set
		End Property

#End Region

#Region "Methods"

		''' <summary>
		''' Each property goes in under its own name through SetValueIfNotNull.
		''' </summary>
		Friend Function BuildDataFormItem() As DataFormItem
			Dim itm As DataFormItem = New DataFormItem
			Dim v As Object = Nothing
			v = EMAILSUBJECT
			itm.SetValueIfNotNull("EMAILSUBJECT", v)
			v = EMAILBODY
			itm.SetValueIfNotNull("EMAILBODY", v)
      ' An item with no values becomes Nothing, so no empty parameter set is sent.
      If itm.Values Is Nothing OrElse itm.Values.Count = 0 Then
        Return Nothing
      Else
        Return itm
      End If
		End Function

#End Region

	End Class

End Namespace
