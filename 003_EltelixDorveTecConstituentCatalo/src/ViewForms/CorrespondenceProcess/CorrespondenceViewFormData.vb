' Holds the values of one correspondence process view data form in typed properties and fills them
' from a data form item. Callers can populate an instance from a load reply, from raw data form
' item XML, or through the SetValuesFromDataFormItem override, and every path that fills values
' ends in SetValues. SetValues copies each field only when the item supplies it, so fields the
' item lacks stay Nothing. DataFormInstanceID links this data class to the spec ID of
' CorrespondenceViewForm.
Option Strict On
Option Explicit On 
Imports Eltelix.DorveTec.WebAPI

Namespace ViewForms.CorrespondenceProcess
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class CorrespondenceViewFormData
		Inherits ViewFormData
		
		#Region "Properties"
		
		''' <summary>
		''' Each property is a plain get/set over its private backing field, with no validation, so
		''' values read from the item are stored exactly as returned.
		''' </summary>
		Public Property NAME As String
			    Get
          Return Me._NAME
        End Get
			    Set (value As String)
          Me._NAME = value
			    End Set
		End Property
		Private _NAME As String
		Public Property DESCRIPTION As String
			    Get
          Return Me._DESCRIPTION
        End Get
			    Set (value As String)
          Me._DESCRIPTION = value
			    End Set
		End Property
		Private _DESCRIPTION As String
		Public Property IDSETREGISTERNAME As String
			    Get
          Return Me._IDSETREGISTERNAME
        End Get
			    Set (value As String)
          Me._IDSETREGISTERNAME = value
			    End Set
		End Property
		Private _IDSETREGISTERNAME As String
		Public Property CORRESPONDENCECODE As String
			    Get
          Return Me._CORRESPONDENCECODE
        End Get
			    Set (value As String)
          Me._CORRESPONDENCECODE = value
			    End Set
		End Property
		Private _CORRESPONDENCECODE As String
		Public Property OUTPUTFORMAT As String
			    Get
          Return Me._OUTPUTFORMAT
        End Get
			    Set (value As String)
          Me._OUTPUTFORMAT = value
			    End Set
		End Property
		Private _OUTPUTFORMAT As String
		''' <summary>
		''' CREATEOUTPUTIDSET and OVERWRITEOUTPUTIDSET are typed String rather than Boolean, so
		''' SetValues stores whatever text the item returns for them without conversion.
		''' </summary>
		Public Property CREATEOUTPUTIDSET As String
			    Get
          Return Me._CREATEOUTPUTIDSET
        End Get
			    Set (value As String)
          Me._CREATEOUTPUTIDSET = value
			    End Set
		End Property
		Private _CREATEOUTPUTIDSET As String
		Public Property OUTPUTIDSETNAME As String
			    Get
          Return Me._OUTPUTIDSETNAME
        End Get
			    Set (value As String)
          Me._OUTPUTIDSETNAME = value
			    End Set
		End Property
		Private _OUTPUTIDSETNAME As String
		Public Property OVERWRITEOUTPUTIDSET As String
			    Get
          Return Me._OVERWRITEOUTPUTIDSET
        End Get
			    Set (value As String)
          Me._OVERWRITEOUTPUTIDSET = value
			    End Set
		End Property
		Private _OVERWRITEOUTPUTIDSET As String
		''' <summary>
		''' Nullable so that a GUID the item never supplied stays Nothing and differs from any GUID
		''' that was returned, including Guid.Empty.
		''' </summary>
		Public Property BUSINESSPROCESSCATALOGID As Global.System.Nullable(Of Guid)
			    Get
          Return Me._BUSINESSPROCESSCATALOGID
        End Get
			    Set (value As Global.System.Nullable(Of Guid))
          Me._BUSINESSPROCESSCATALOGID = value
			    End Set
		End Property
		Private _BUSINESSPROCESSCATALOGID As Global.System.Nullable(Of Guid)
		Public Property PARAMETERSID As Global.System.Nullable(Of Guid)
			    Get
          Return Me._PARAMETERSID
        End Get
			    Set (value As Global.System.Nullable(Of Guid))
          Me._PARAMETERSID = value
			    End Set
		End Property
		Private _PARAMETERSID As Global.System.Nullable(Of Guid)
		Public Property LETTERFILENAME As String
			    Get
          Return Me._LETTERFILENAME
        End Get
			    Set (value As String)
          Me._LETTERFILENAME = value
			    End Set
		End Property
		Private _LETTERFILENAME As String
		Public Property LABELFILENAME As String
			    Get
          Return Me._LABELFILENAME
        End Get
			    Set (value As String)
          Me._LABELFILENAME = value
			    End Set
		End Property
		Private _LABELFILENAME As String
		Public Property ISACTIVE As Global.System.Nullable(Of Boolean)
			    Get
          Return Me._ISACTIVE
        End Get
			    Set (value As Global.System.Nullable(Of Boolean))
          Me._ISACTIVE = value
			    End Set
		End Property
		Private _ISACTIVE As Global.System.Nullable(Of Boolean)
		Public Property EXPORTDEFINITION As String
			    Get
          Return Me._EXPORTDEFINITION
        End Get
			    Set (value As String)
          Me._EXPORTDEFINITION = value
			    End Set
		End Property
		Private _EXPORTDEFINITION As String
		#End Region ' Properties
		
		''' <summary>
		''' Leaves every property Nothing until values are assigned or SetValues runs.
		''' </summary>
		Public Sub New()
		End Sub
		
		Public Sub New(reply As ServiceProxy.DataFormLoadReply)
			' A missing reply or a reply without a DataFormItem produces an empty instance instead
			' of an exception.
			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
				SetValues(reply.DataFormItem)
			End If
		End Sub
		
		Public Sub New(dataFormItemXml As String)
			' Passes the raw XML text to the base class's string overload, which is separate from
			' the DataFormItem override at the end of this class.
			Me.SetValuesFromDataFormItem(dataFormItemXml)
		End Sub
		
		Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
			Get
				' Returns the spec ID of CorrespondenceViewForm, so this data class reports the
				' same form identity that the loading class uses.
				Return CorrespondenceViewForm.SpecId
			End Get
		End Property
		
		#Region "SetValues"
		
		#Region "Core"
		
		''' <summary>
		''' Shadows hides any base member named SetValues by name, so callers holding a ViewFormData
		''' reference reach this code only through the SetValuesFromDataFormItem override.
		''' </summary>
		Friend Shadows Sub SetValues(dfi As XmlTypes.DataForms.DataFormItem)
    
			Dim value8 As Object = Nothing
			Dim field As XmlTypes.DataForms.DataFormFieldValue = Nothing
			
			Dim vString As String = Nothing
			' Each lookup starts from Nothing, and the property is assigned only when the lookup
			' reports True. For example, an item holding only NAME="Letters" sets NAME, while
			' DESCRIPTION and every other property keep their current values.
			vString = Nothing
			If dfi.TryGetValueForPropertyAssignment("NAME", vString) Then
				Me.NAME = vString
			End If
			vString = Nothing
			If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", vString) Then
				Me.DESCRIPTION = vString
			End If
			vString = Nothing
			If dfi.TryGetValueForPropertyAssignment("IDSETREGISTERNAME", vString) Then
				Me.IDSETREGISTERNAME = vString
			End If
			vString = Nothing
			If dfi.TryGetValueForPropertyAssignment("CORRESPONDENCECODE", vString) Then
				Me.CORRESPONDENCECODE = vString
			End If
			vString = Nothing
			If dfi.TryGetValueForPropertyAssignment("OUTPUTFORMAT", vString) Then
				Me.OUTPUTFORMAT = vString
			End If
			vString = Nothing
			If dfi.TryGetValueForPropertyAssignment("CREATEOUTPUTIDSET", vString) Then
				Me.CREATEOUTPUTIDSET = vString
			End If
			vString = Nothing
			If dfi.TryGetValueForPropertyAssignment("OUTPUTIDSETNAME", vString) Then
				Me.OUTPUTIDSETNAME = vString
			End If
			vString = Nothing
			If dfi.TryGetValueForPropertyAssignment("OVERWRITEOUTPUTIDSET", vString) Then
				Me.OVERWRITEOUTPUTIDSET = vString
			End If
      ' this branch is used for non-control-assigned GUID properties
			Dim vguid As Guid = Guid.Empty
            ' A found GUID is wrapped into the Nullable property. If the field is absent, the
            ' property keeps its prior value, which is Nothing on a new instance.
            If dfi.TryGetValueForPropertyAssignment("BUSINESSPROCESSCATALOGID", vguid) Then
                Me.BUSINESSPROCESSCATALOGID = vguid
            End If
      ' this branch is used for non-control-assigned GUID properties
			vguid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PARAMETERSID", vguid) Then
                Me.PARAMETERSID = vguid
            End If
			vString = Nothing
			If dfi.TryGetValueForPropertyAssignment("LETTERFILENAME", vString) Then
				Me.LETTERFILENAME = vString
			End If
			vString = Nothing
			If dfi.TryGetValueForPropertyAssignment("LABELFILENAME", vString) Then
				Me.LABELFILENAME = vString
			End If
			Dim vboolean As Boolean = Nothing
			' vboolean starts as False, but ISACTIVE changes only when the item supplies the
			' field, so an absent field leaves ISACTIVE as Nothing on a new instance rather than
			' False.
			If dfi.TryGetValueForPropertyAssignment("ISACTIVE", vboolean) Then
				Me.ISACTIVE = vboolean
			End If
			vString = Nothing
			If dfi.TryGetValueForPropertyAssignment("EXPORTDEFINITION", vString) Then
				Me.EXPORTDEFINITION = vString
			End If
		End Sub
		
		''' <summary>
		''' Base-typed callers enter through this override, which forwards straight to the shadowing
		''' SetValues above.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As XmlTypes.DataForms.DataFormItem)
    SetValues(dataFormItem)
		End Sub

		#End Region ' Core
		
		#End Region ' SetValues

	End Class ' CorrespondenceViewFormData

End Namespace ' Eltelix.DorveTec.Constituent.Catalog.WebApiClient.ViewForms.CorrespondenceProcess
