' Holds a form's field values as typed properties and converts them to and from the DataFormItem
' name/value container used by the web API. Loading goes through SetValues, which is reached from
' the reply constructor, the DataFormItem constructor or SetValuesFromDataFormItem. Saving goes
' through ToDataFormItem into BuildDataFormItemForSave. The two repeating groups, DATALISTIDS and
' EXCLUSIONS, are arrays of small nested row classes, and each row class has its own SetValues and
' BuildDataFormItemForSave that the parent calls once per row. A separate shared-only class maps
' the exclusion date type between its display text and its enum value.
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.CorrespondenceProcess

Namespace EditForms.CorrespondenceProcess

	''' <summary>
	''' Shared lookup helpers that translate the exclusion date type between display text and enum
	''' value, in both directions, for list-style input.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class CorrespondenceProcessEditForm3Codes

		''' <summary>
		''' The private constructor means the class is used only through its shared functions.
		''' </summary>
		Private Sub New()
		End Sub


   

    #Region "Code Tables"

      ''' <summary>
      ''' Builds a new two-element array on every call, so callers may change it without affecting
      ''' later calls. The texts are the same two strings that GetId accepts and GetDescription
      ''' returns.
      ''' </summary>
      Public Shared Function EXCLUSIONDATETYPECODEVALUES_GetList() As String()
        Dim o(1) As String
        o(0) = "Today"
        o(1) = "<Specific date>"
        Return o
      End Function

      ''' <summary>
      ''' Inverse of GetDescription, matching the text exactly as GetList returns it. Any other
      ''' text, including Nothing or an empty string, falls to Case Else and throws
      ''' ArgumentOutOfRangeException naming the description parameter.
      ''' </summary>
      Public Shared Function EXCLUSIONDATETYPECODEVALUES_GetId(ByVal description As String) As CorrespondenceProcessEditForm3Data.EXCLUSIONDATETYPECODEVALUES
        Select Case description
			    Case "Today"
				    Return CorrespondenceProcessEditForm3Data.EXCLUSIONDATETYPECODEVALUES.Today
			    Case "<Specific date>"
				    Return CorrespondenceProcessEditForm3Data.EXCLUSIONDATETYPECODEVALUES.Specific_Date
			    Case Else
				    Throw New ArgumentOutOfRangeException("description")
		    End Select
      End Function

      ''' <summary>
      ''' Unlike GetId, this does not throw. An undefined value, such as a number cast straight from
      ''' storage, returns String.Empty.
      ''' </summary>
      Public Shared Function EXCLUSIONDATETYPECODEVALUES_GetDescription(ByVal id As CorrespondenceProcessEditForm3Data.EXCLUSIONDATETYPECODEVALUES) As String
        Select Case id
			    Case CorrespondenceProcessEditForm3Data.EXCLUSIONDATETYPECODEVALUES.Today
				    Return "Today"
			    Case CorrespondenceProcessEditForm3Data.EXCLUSIONDATETYPECODEVALUES.Specific_Date
				    Return "<Specific date>"
			    Case Else
				    Return String.Empty
		    End Select
      End Function


    #End Region

  End Class

	''' <summary>
	''' A typed client-side copy of the form's fields. Nullable fields separate "not supplied"
	''' (Nothing) from a real value. This matters because SetValues only assigns fields that it
	''' finds in the incoming item.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
	Public NotInheritable Class CorrespondenceProcessEditForm2Data
		Inherits EditFormData

		#Region "root member variables"

		''' <summary>
		''' These backing fields start as Nothing. A Nullable field stays Nothing until SetValues
		''' finds its field or a caller sets it.
		''' </summary>
		Private _NAME As String
		Private _DESCRIPTION As String
		Private _IDSETREGISTERID As System.Nullable(Of System.Guid)
    Private _LETTERFILECHANGED As System.Nullable(Of System.Boolean)
    Private _LETTERFILE As Byte()
	Private _LETTERFILENAME As String
	Private _DISPLAYEDLETTERFILENAME As String
    Private _LABELFILECHANGED As System.Nullable(Of System.Boolean)
    Private _LABELFILE As Byte()
	Private _LABELFILENAME As String
	Private _DISPLAYEDLABELFILENAME As String
		Private _QUERYVIEWID As System.Nullable(Of System.Guid)
    Private _UPDATECONSTITUENTRECORD As System.Nullable(Of System.Boolean)
    Private _CORRESPONDENCECODEID As System.Nullable(Of System.Guid)
    Private _COMMENTS As String
    Private _CREATEOUTPUTIDSET As System.Nullable(Of System.Boolean)
   	Private _OUTPUTIDSETNAME As String
    Private _OVERWRITEOUTPUTIDSET As System.Nullable(Of System.Boolean)
		Private _CONSTITUENTRECORDTYPEID As System.Nullable(Of System.Guid)
		Private _CONSTITUENTID As System.Nullable(Of System.Guid)
		''' <summary>
		''' A public array field rather than a property. SetValues replaces it when the item carries
		''' a DATALISTIDS collection, but BuildDataFormItemForSave never writes it back.
		''' </summary>
		Public DATALISTIDS As DATALISTIDS_DATAITEM()
		Private _QUERYID As System.Nullable(Of System.Guid)
		Private _QUERYTYPE As String
		Private _OWNERID As System.Nullable(Of System.Guid)
    ''' <summary>
    ''' This enum field is not nullable, so it starts at Today (0), and every instance always has a
    ''' value here.
    ''' </summary>
    Private _EXCLUSIONDATETYPECODE As EXCLUSIONDATETYPECODEVALUES
    Private _EXCLUSIONASOFDATE As System.Nullable(Of DateTime)
		Private _EXCLUDEDECEASED As System.Nullable(Of System.Boolean)
		Private _EXCLUDEINACTIVE As System.Nullable(Of System.Boolean)
		''' <summary>
		''' Rows of the exclusions collection. The field stays Nothing until it is loaded or set,
		''' and while it is Nothing no row array is built on save.
		''' </summary>
		Public EXCLUSIONS As EXCLUSIONS_DATAITEM()
		Private _CUSTOMPARAMETERDATAFORMITEM As String
		

		#End Region

		#Region "Inner classes"

		''' <summary>
		''' One row of the DATALISTIDS collection, built only by the parent's SetValues loop, one
		''' per entry.
		''' </summary>
		Public NotInheritable Class DATALISTIDS_DATAITEM

			#Region "member variables"

			Private _QUERYID As System.Nullable(Of System.Guid)
			Private _DATALISTID As System.Nullable(Of System.Guid)
			Private _HASPARAMETERS As System.Nullable(Of System.Boolean)

			#End Region

			#Region "datad item property declarations"

			Public Property QUERYID() As System.Nullable(Of System.Guid)
				Get
					Return Me._QUERYID
				End Get
				Set(ByVal value As System.Nullable(Of System.Guid))
					Me._QUERYID = value
				End Set
			End Property
			Public Property DATALISTID() As System.Nullable(Of System.Guid)
				Get
					Return Me._DATALISTID
				End Get
				Set(ByVal value As System.Nullable(Of System.Guid))
					Me._DATALISTID = value
				End Set
			End Property
			Public Property HASPARAMETERS() As System.Nullable(Of System.Boolean)
				Get
					Return Me._HASPARAMETERS
				End Get
				Set(ByVal value As System.Nullable(Of System.Boolean))
					Me._HASPARAMETERS = value
				End Set
			End Property


			#End Region

			#Region "data item methods"

			''' <summary>
			''' Copies the three row fields from one collection entry. A field whose lookup fails
			''' keeps its current value, so on a new row it stays Nothing. Each temporary is reset
			''' before its lookup, so every lookup starts from a known default.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				Dim result As Object = Nothing
				Dim field As DataFormFieldValue = Nothing

				Dim boolValue As Boolean
				Dim guidValue As Guid
			
				guidValue = Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("QUERYID", guidValue) Then
					Me.QUERYID = guidValue
					end if
				guidValue = Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("DATALISTID", guidValue) Then
					Me.DATALISTID = guidValue
					end if
				boolValue = Nothing
				If dfi.TryGetValueForPropertyAssignment("HASPARAMETERS", boolValue) Then
					Me.HASPARAMETERS = boolValue
					end if
			End Sub

			''' <summary>
			''' Builds a fresh DataFormItem for this row and hands each field to SetValueIfNotNull.
			''' The parent's save path never calls it, because DATALISTIDS is not written on save.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As DataFormItem
				Dim dfi As New DataFormItem
				Dim val As Object = Nothing

				val = Me.QUERYID
				dfi.SetValueIfNotNull("QUERYID", val)

				val = Me.DATALISTID
				dfi.SetValueIfNotNull("DATALISTID", val)

				val = Me.HASPARAMETERS
				dfi.SetValueIfNotNull("HASPARAMETERS", val)

				Return dfi
			End Function


			#End Region

		End Class

		''' <summary>
		''' One row of the EXCLUSIONS collection. The parent builds these when loading and converts
		''' them back one by one when saving.
		''' </summary>
		Public NotInheritable Class EXCLUSIONS_DATAITEM

			#Region "member variables"

			Private _ID As System.Nullable(Of System.Guid)
			Private _SOLICITCODEID As System.Nullable(Of System.Guid)

			#End Region

			#Region "datad item property declarations"

			Public Property ID() As System.Nullable(Of System.Guid)
				Get
					Return Me._ID
				End Get
				Set(ByVal value As System.Nullable(Of System.Guid))
					Me._ID = value
				End Set
			End Property
			Public Property SOLICITCODEID() As System.Nullable(Of System.Guid)
				Get
					Return Me._SOLICITCODEID
				End Get
				Set(ByVal value As System.Nullable(Of System.Guid))
					Me._SOLICITCODEID = value
				End Set
			End Property


			#End Region

			#Region "data item methods"

			''' <summary>
			''' Same pattern as the other row class. ID and SOLICITCODEID are assigned only when
			''' found, so a missing field leaves the property Nothing on a new row.
			''' </summary>
			Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
				Dim result As Object = Nothing
				Dim field As DataFormFieldValue = Nothing

				Dim guidValue As Guid
			
				guidValue = Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
					Me.ID = guidValue
					end if
				guidValue = Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("SOLICITCODEID", guidValue) Then
					Me.SOLICITCODEID = guidValue
					end if
			End Sub

			''' <summary>
			''' Called once per row by the parent's BuildDataFormItemForSave. The items it returns
			''' are collected into the array stored under EXCLUSIONS.
			''' </summary>
			Friend Function BuildDataFormItemForSave() As DataFormItem
				Dim dfi As New DataFormItem
				Dim val As Object = Nothing

				val = Me.ID
				dfi.SetValueIfNotNull("ID", val)

				val = Me.SOLICITCODEID
				dfi.SetValueIfNotNull("SOLICITCODEID", val)

				Return dfi
			End Function


			#End Region

		End Class

		#End Region

		#Region "enums for enum fields"

		''' <summary>
		''' The numbers match the byte that SetValues reads and casts. For example, a stored 1
		''' becomes Specific_Date and a stored 0 becomes Today.
		''' </summary>
		Public Enum EXCLUSIONDATETYPECODEVALUES
			Today = 0
			Specific_Date = 1
		End Enum

		#End Region

		#Region "constructor"

		''' <summary>
		''' Creates an empty instance and passes Nothing to the base. Every field stays Nothing
		''' except EXCLUSIONDATETYPECODE, which is Today.
		''' </summary>
		Public Sub New()
			MyBase.New(Nothing)
			End Sub

		#End Region

		#Region "Friend constructors"

		''' <summary>
		''' Used on the load path, where the record id comes from the request. request must not be
		''' Nothing, because it is dereferenced before any check. A missing reply or reply item
		''' leaves every field at its default.
		''' </summary>
		Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request as DataFormLoadRequest)
			MyBase.New(request.RecordID)

			If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
				SetValues(reply.DataFormItem)
				End If

		End Sub


		#End Region

		#Region "Constructors"

		''' <summary>
		''' Fills from an item that is already parsed. Passing Nothing gives the same empty state as
		''' the parameterless constructor.
		''' </summary>
		Public Sub New(ByVal dfi As DataFormItem)

			MyBase.New

			If dfi IsNot Nothing then
				SetValues(dfi)
				End If

		End Sub

		''' <summary>
		''' Passes the XML text to the base class, which parses and applies it.
		''' </summary>
		Public Sub New(ByVal dataFormItemXml As String)

			MyBase.new
			MyBase.SetValuesFromDataFormItem(dataFormItemXml)

		End Sub

		#End Region

		#Region "root level data item properties and fields "

		Public Property NAME() As String
			Get
				Return Me._NAME
			End Get
			Set(ByVal value As String)
				Me._NAME = value
			End Set
		End Property
		Public Property DESCRIPTION() As String
			Get
				Return Me._DESCRIPTION
			End Get
			Set(ByVal value As String)
				Me._DESCRIPTION = value
			End Set
		End Property
		Public Property IDSETREGISTERID() As System.Nullable(Of System.Guid)
			Get
				Return Me._IDSETREGISTERID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				Me._IDSETREGISTERID = value
			End Set
		End Property
    Public Property LETTERFILECHANGED() As System.Nullable(Of System.Boolean)
      Get
        Return Me._LETTERFILECHANGED
      End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
        Me._LETTERFILECHANGED = value
      End Set
    End Property
    ''' <summary>
    ''' The getter and setter store and return the same array reference. Changing the array contents
    ''' after a get or set therefore changes this instance too.
    ''' </summary>
    Public Property LETTERFILE() As Byte()
      Get
        Return Me._LETTERFILE
      End Get
      Set(ByVal value As Byte())
        Me._LETTERFILE = value
      End Set
    End Property
    Public Property LETTERFILENAME() As String
      Get
        Return Me._LETTERFILENAME
      End Get
      Set(ByVal value As String)
        Me._LETTERFILENAME = value
      End Set
    End Property
    Public Property DISPLAYEDLETTERFILENAME() As String
      Get
        Return Me._DISPLAYEDLETTERFILENAME
      End Get
      Set(ByVal value As String)
        Me._DISPLAYEDLETTERFILENAME = value
      End Set
    End Property
    Public Property LABELFILECHANGED() As System.Nullable(Of System.Boolean)
      Get
        Return Me._LABELFILECHANGED
      End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
        Me._LABELFILECHANGED = value
      End Set
    End Property
    Public Property LABELFILE() As Byte()
      Get
        Return Me._LABELFILE
      End Get
      Set(ByVal value As Byte())
        Me._LABELFILE = value
      End Set
    End Property
    Public Property LABELFILENAME() As String
      Get
        Return Me._LABELFILENAME
      End Get
      Set(ByVal value As String)
        Me._LABELFILENAME = value
      End Set
    End Property
    Public Property DISPLAYEDLABELFILENAME() As String
      Get
        Return Me._DISPLAYEDLABELFILENAME
      End Get
      Set(ByVal value As String)
        Me._DISPLAYEDLABELFILENAME = value
      End Set
    End Property

		Public Property QUERYVIEWID() As System.Nullable(Of System.Guid)
			Get
				Return Me._QUERYVIEWID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				Me._QUERYVIEWID = value
			End Set
		End Property
    Public Property UPDATECONSTITUENTRECORD() As System.Nullable(Of System.Boolean)
      Get
        Return Me._UPDATECONSTITUENTRECORD
      End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
        Me._UPDATECONSTITUENTRECORD = value
      End Set
    End Property
    Public Property CORRESPONDENCECODEID() As System.Nullable(Of System.Guid)
      Get
        Return Me._CORRESPONDENCECODEID
      End Get
      Set(ByVal value As System.Nullable(Of System.Guid))
        Me._CORRESPONDENCECODEID = value
      End Set
    End Property
    Public Property COMMENTS() As String
      Get
        Return Me._COMMENTS
      End Get
      Set(ByVal value As String)
        Me._COMMENTS = value
      End Set
    End Property
    Public Property CREATEOUTPUTIDSET() As System.Nullable(Of System.Boolean)
      Get
        Return Me._CREATEOUTPUTIDSET
      End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
        Me._CREATEOUTPUTIDSET = value
      End Set
    End Property

    Public Property OUTPUTIDSETNAME() As String
      Get
        Return Me._OUTPUTIDSETNAME
      End Get
      Set(ByVal value As String)
        Me._OUTPUTIDSETNAME = value
      End Set
    End Property
    Public Property OVERWRITEOUTPUTIDSET() As System.Nullable(Of System.Boolean)
      Get
        Return Me._OVERWRITEOUTPUTIDSET
      End Get
      Set(ByVal value As System.Nullable(Of System.Boolean))
        Me._OVERWRITEOUTPUTIDSET = value
      End Set
    End Property

		Public Property CONSTITUENTRECORDTYPEID() As System.Nullable(Of System.Guid)
			Get
				Return Me._CONSTITUENTRECORDTYPEID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				Me._CONSTITUENTRECORDTYPEID = value
			End Set
		End Property
		Public Property CONSTITUENTID() As System.Nullable(Of System.Guid)
			Get
				Return Me._CONSTITUENTID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				Me._CONSTITUENTID = value
			End Set
		End Property
		Public Property QUERYID() As System.Nullable(Of System.Guid)
			Get
				Return Me._QUERYID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				Me._QUERYID = value
			End Set
		End Property
		Public Property QUERYTYPE() As String
			Get
				Return Me._QUERYTYPE
			End Get
			Set(ByVal value As String)
				Me._QUERYTYPE = value
			End Set
		End Property
		Public Property OWNERID() As System.Nullable(Of System.Guid)
			Get
				Return Me._OWNERID
			End Get
			Set(ByVal value As System.Nullable(Of System.Guid))
				Me._OWNERID = value
			End Set
		End Property
		Public Property EXCLUSIONDATETYPECODE() As EXCLUSIONDATETYPECODEVALUES
			Get
				Return Me._EXCLUSIONDATETYPECODE
			End Get
			Set(ByVal value As EXCLUSIONDATETYPECODEVALUES)
				Me._EXCLUSIONDATETYPECODE = value
			End Set
		End Property
		Public Property EXCLUSIONASOFDATE() As System.Nullable(Of DateTime)
			Get
				Return Me._EXCLUSIONASOFDATE
			End Get
			Set(ByVal value As System.Nullable(Of DateTime))
				Me._EXCLUSIONASOFDATE = value
			End Set
		End Property
		Public Property EXCLUDEDECEASED() As System.Nullable(Of System.Boolean)
			Get
				Return Me._EXCLUDEDECEASED
			End Get
			Set(ByVal value As System.Nullable(Of System.Boolean))
				Me._EXCLUDEDECEASED = value
			End Set
		End Property
		Public Property EXCLUDEINACTIVE() As System.Nullable(Of System.Boolean)
			Get
				Return Me._EXCLUDEINACTIVE
			End Get
			Set(ByVal value As System.Nullable(Of System.Boolean))
				Me._EXCLUDEINACTIVE = value
			End Set
		End Property

		Public Property CUSTOMPARAMETERDATAFORMITEM() As String
			Get
				Return Me._CUSTOMPARAMETERDATAFORMITEM
			End Get
			Set(ByVal value As String)
				Me._CUSTOMPARAMETERDATAFORMITEM = value
			End Set
		End Property

		
		''' <summary>
		''' Reports the form identity as the SpecId shared property of
		''' CorrespondenceProcessEditForm2.
		''' </summary>
		Public Overrides ReadOnly Property DataFormInstanceID() As Guid
			Get
				Return CorrespondenceProcessEditForm2.SpecId
			End Get
		End Property

		#End Region

		#Region "Create/Load DFI methods and helpers"

		''' <summary>
		''' The save entry point. Each call builds a new item from the property values as they are
		''' at that moment.
		''' </summary>
		Public Overrides Function ToDataFormItem() As DataFormItem
			Return BuildDataFormItemForSave()
		End Function

		''' <summary>
		''' Reads each known field by name, in a fixed order. A scalar property is assigned only
		''' when TryGetValueForPropertyAssignment reports success, so fields absent from dfi keep
		''' their previous values. Calling this on a populated instance therefore merges rather than
		''' replaces. dfi is dereferenced without a check, so it must not be Nothing.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
			Dim result As Object = Nothing
			Dim field As DataFormFieldValue = Nothing

			Dim boolValue As Boolean
			Dim guidValue As Guid
      ' Declared once as a Nullable date and never reset, because it serves only the
      ' EXCLUSIONASOFDATE lookup.
      Dim exclusionasofdateValue As new System.Nullable(of DateTime) 
      ' The exclusion date type arrives as a byte and is cast to the enum only after a successful
      ' lookup.
      Dim enumByteValue as Byte
			Dim stringValue As String

			result = Nothing
			field = Nothing
			stringValue = Nothing
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("NAME", stringValue) then
				Me.NAME = stringValue
				end if
			stringValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", stringValue) then
				Me.DESCRIPTION = stringValue
				end if
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("IDSETREGISTERID", guidValue) Then
					Me.IDSETREGISTERID = guidValue
					end if
		' boolValue is reset to False before the lookup, and only a successful lookup copies it
		' into the nullable property. If the field is absent, LETTERFILECHANGED stays Nothing
		' rather than becoming False.
		boolValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("LETTERFILECHANGED", boolValue) Then
          Me.LETTERFILECHANGED = boolValue
        End If
        ' The letter file is read raw because it may arrive either as text, converted by
        ' DataListStringValueToByteArray, or already as a byte array. Nothing or DBNull leaves
        ' LETTERFILE unchanged. Any other non-string value goes through CType and throws
        ' InvalidCastException unless it is Byte().
        result = Nothing
        field = Nothing
        If dfi.TryGetValue("LETTERFILE", field) Then
          If field IsNot Nothing Then
            result = field.Value
            If result IsNot Nothing AndAlso result IsNot DBNull.Value Then
              If TypeOf result Is String Then
                Me.LETTERFILE = DataListUtility.DataListStringValueToByteArray(CType(result, String))
              Else
                Me.LETTERFILE = CType(result, Byte())
              End If
            End If
          End If
        End If
        stringValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("LETTERFILENAME", stringValue) Then
          Me.LETTERFILENAME = stringValue
          End If
        stringValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("DISPLAYEDLETTERFILENAME", stringValue) Then
          Me.DISPLAYEDLETTERFILENAME = stringValue
          End if
        boolValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("LABELFILECHANGED", boolValue) Then
          Me.LABELFILECHANGED = boolValue
          End If
        ' The label file takes the same two inputs, text or byte array, and also stays unchanged
        ' when the value is Nothing or DBNull.
        result = Nothing
        field = Nothing
        If dfi.TryGetValue("LABELFILE", field) Then
          If field IsNot Nothing Then
            result = field.Value
            If result IsNot Nothing AndAlso result IsNot DBNull.Value Then
              If TypeOf result Is String Then
                Me.LABELFILE = DataListUtility.DataListStringValueToByteArray(CType(result, String))
              Else
                Me.LABELFILE = CType(result, Byte())
              End If
            End If
          End If
        End If
        stringValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("LABELFILENAME", stringValue) Then
          Me.LABELFILENAME = stringValue
          End If
        stringValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("DISPLAYEDLABELFILENAME", stringValue) Then
          Me.DISPLAYEDLABELFILENAME = stringValue
          End if

			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("QUERYVIEWID", guidValue) Then
					Me.QUERYVIEWID = guidValue
					end if
      boolValue = Nothing
				If dfi.TryGetValueForPropertyAssignment("UPDATECONSTITUENTRECORD", boolValue) Then
					Me.UPDATECONSTITUENTRECORD = boolValue
					end if
			guidValue = Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("CORRESPONDENCECODEID", guidValue) Then
					Me.CORRESPONDENCECODEID = guidValue
					end if
      stringValue = Nothing
				If dfi.TryGetValueForPropertyAssignment("COMMENTS", stringValue) then
					Me.COMMENTS = stringValue
					end if
      boolValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("CREATEOUTPUTIDSET", boolValue) Then
        Me.CREATEOUTPUTIDSET = boolValue
      End If
      stringValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("OUTPUTIDSETNAME", stringValue) Then
        Me.OUTPUTIDSETNAME = stringValue
      End If
      boolValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("OVERWRITEOUTPUTIDSET", boolValue) Then
        Me.OVERWRITEOUTPUTIDSET = boolValue
      End If
		guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTRECORDTYPEID", guidValue) Then
					Me.CONSTITUENTRECORDTYPEID = guidValue
					end if
		guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", guidValue) Then
					Me.CONSTITUENTID = guidValue
					end if
		' The collection value's Items member is read late bound, which needs Option Strict off
		' for this file. Each entry of Items is treated as a DataFormItem and wrapped in a new
		' row. If the field is missing, DBNull, or has Nothing for Items, DATALISTIDS keeps its
		' old value.
		result = Nothing
			field = Nothing
			If dfi.TryGetValue("DATALISTIDS", field) Then
			If field IsNot Nothing then
				result = field.Value
				If result IsNot Nothing AndAlso result IsNot DBNull.Value then
                    result = result.Items
                    If result IsNot Nothing Then
						
                        Dim resultList As New List(Of DATALISTIDS_DATAITEM)
                        Dim x As DataFormItem
                        Dim item As DATALISTIDS_DATAITEM
                        ' If any entry is not a DataFormItem, the implicit conversion of x throws
                        ' InvalidCastException, and rows built before it are discarded.
                        For Each x In result
                            item = New DATALISTIDS_DATAITEM
                            item.SetValues(x)
                            resultList.Add(item)
                        Next

                        ' If the Items collection is empty, the field gets an empty array rather
                        ' than Nothing. For example, three entries become a three-element array
                        ' that replaces any earlier rows.
                        result = resultList.ToArray()
                 
                        Me.DATALISTIDS = CType(result, DATALISTIDS_DATAITEM())
                        end if
					End If
				End If
			End If
			guidValue = Guid.Empty
			If dfi.TryGetValueForPropertyAssignment("QUERYID", guidValue) Then
					Me.QUERYID = guidValue
					end if
			stringValue = Nothing
				If dfi.TryGetValueForPropertyAssignment("QUERYTYPE", stringValue) then
					Me.QUERYTYPE = stringValue
					end if
			guidValue = Guid.Empty
				If dfi.TryGetValueForPropertyAssignment("OWNERID", guidValue) Then
					Me.OWNERID = guidValue
					end if
    ' The byte is reset to 0 before the lookup. A found byte outside the enum, such as 5, is still
    ' cast without error and stored as an undefined enum value.
    enumByteValue = 0
      If dfi.TryGetValueForPropertyAssignment("EXCLUSIONDATETYPECODE", enumByteValue) then
        Me.EXCLUSIONDATETYPECODE = CType(enumByteValue, EXCLUSIONDATETYPECODEVALUES)
        end if 
      ' Unlike the Guid and Boolean fields, the date is read into a Nullable target, so no default
      ' date is substituted.
      If dfi.TryGetValueForPropertyAssignment("EXCLUSIONASOFDATE",  exclusionasofdateValue) then
				Me.EXCLUSIONASOFDATE = exclusionasofdateValue
				end if
			boolValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("EXCLUDEDECEASED", boolValue) Then
					Me.EXCLUDEDECEASED = boolValue
					end if
			boolValue = Nothing
			If dfi.TryGetValueForPropertyAssignment("EXCLUDEINACTIVE", boolValue) Then
					Me.EXCLUDEINACTIVE = boolValue
					end if
		' Same late-bound row loop as DATALISTIDS, producing EXCLUSIONS_DATAITEM rows with the
		' same empty, missing and DBNull outcomes.
		result = Nothing
			field = Nothing
			If dfi.TryGetValue("EXCLUSIONS", field) Then
			If field IsNot Nothing then
				result = field.Value
				If result IsNot Nothing AndAlso result IsNot DBNull.Value then
                    result = result.Items
                    If result IsNot Nothing Then
						
                        Dim resultList As New List(Of EXCLUSIONS_DATAITEM)
                        Dim x As DataFormItem
                        Dim item As EXCLUSIONS_DATAITEM
                        For Each x In result
                            item = New EXCLUSIONS_DATAITEM
                            item.SetValues(x)
                            resultList.Add(item)
                        Next

                        result = resultList.ToArray()
                 
                        Me.EXCLUSIONS = CType(result, EXCLUSIONS_DATAITEM())
                        end if
					End If
				End If
			End If
			stringValue = Nothing
				If dfi.TryGetValueForPropertyAssignment("CUSTOMPARAMETERDATAFORMITEM", stringValue) then
					Me.CUSTOMPARAMETERDATAFORMITEM = stringValue
					end if
		End Sub

		''' <summary>
		''' Writes fields in roughly the order SetValues reads them, each through SetValueIfNotNull.
		''' Six fields are read by SetValues but never written here: DATALISTIDS,
		''' CONSTITUENTRECORDTYPEID, CONSTITUENTID, QUERYID, QUERYTYPE and OWNERID. Changes to those
		''' six do not reach the saved item.
		''' </summary>
		Private Function BuildDataFormItemForSave() As DataFormItem
			Dim dfi As New DataFormItem
			' val is an Object, so each Nullable is boxed when assigned. A Nullable with no value
			' boxes to Nothing, and that is what SetValueIfNotNull receives.
			Dim val As Object = Nothing

			val = Me.NAME
			dfi.SetValueIfNotNull("NAME", val)

			val = Me.DESCRIPTION
			dfi.SetValueIfNotNull("DESCRIPTION", val)

			val = Me.IDSETREGISTERID
			dfi.SetValueIfNotNull("IDSETREGISTERID", val)
      val = Me.LETTERFILECHANGED
      dfi.SetValueIfNotNull("LETTERFILECHANGED", val)
      ' The byte array is passed as it is. It is not converted back into the text form that
      ' SetValues also accepts on load.
      val = Me.LETTERFILE
      dfi.SetValueIfNotNull("LETTERFILE", val)
      val = Me.LETTERFILENAME
      dfi.SetValueIfNotNull("LETTERFILENAME", val)
      val = Me.DISPLAYEDLETTERFILENAME
      dfi.SetValueIfNotNull("DISPLAYEDLETTERFILENAME", val)
      val = Me.LABELFILECHANGED
      dfi.SetValueIfNotNull("LABELFILECHANGED", val)
      val = Me.LABELFILE
      dfi.SetValueIfNotNull("LABELFILE", val)
      val = Me.LABELFILENAME
      dfi.SetValueIfNotNull("LABELFILENAME", val)
      val = Me.DISPLAYEDLABELFILENAME
      dfi.SetValueIfNotNull("DISPLAYEDLABELFILENAME", val)


			val = Me.QUERYVIEWID
			dfi.SetValueIfNotNull("QUERYVIEWID", val)
      val = Me.UPDATECONSTITUENTRECORD
      dfi.SetValueIfNotNull("UPDATECONSTITUENTRECORD", val)
      val = Me.CORRESPONDENCECODEID
      dfi.SetValueIfNotNull("CORRESPONDENCECODEID", val)
			val = Me.COMMENTS
			dfi.SetValueIfNotNull("COMMENTS", val)
      val = Me.CREATEOUTPUTIDSET
      dfi.SetValueIfNotNull("CREATEOUTPUTIDSET", val)
      val = Me.OUTPUTIDSETNAME
      dfi.SetValueIfNotNull("OUTPUTIDSETNAME", val)
      val = Me.OVERWRITEOUTPUTIDSET
      dfi.SetValueIfNotNull("OVERWRITEOUTPUTIDSET", val)

			' A boxed enum is never Nothing, so this field is always handed over, and its value is
			' Today unless something set it.
			val = Me.EXCLUSIONDATETYPECODE
			dfi.SetValueIfNotNull("EXCLUSIONDATETYPECODE", val)
			val = Me.EXCLUSIONASOFDATE
			dfi.SetValueIfNotNull("EXCLUSIONASOFDATE", val)
			val = Me.EXCLUDEDECEASED
			dfi.SetValueIfNotNull("EXCLUDEDECEASED", val)
			val = Me.EXCLUDEINACTIVE
			dfi.SetValueIfNotNull("EXCLUDEINACTIVE", val)

			' Each row is converted by its own BuildDataFormItemForSave, and the results are
			' passed as one DataFormItem array. When EXCLUSIONS is Nothing, val stays Nothing. The
			' For Each over an Object variable relies on late binding.
			val = Me.EXCLUSIONS
			If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
				Dim list As New List(Of DataFormItem)
				Dim x As EXCLUSIONS_DATAITEM
				Dim item As DataFormItem
				For Each x In val
					item = x.BuildDataFormItemForSave()
					list.Add(item)
				Next
				val = list.ToArray()
			End If
			dfi.SetValueIfNotNull("EXCLUSIONS", val)

 		    
			val = Me.CUSTOMPARAMETERDATAFORMITEM
			dfi.SetValueIfNotNull("CUSTOMPARAMETERDATAFORMITEM", val)

			Return dfi
		End Function

		''' <summary>
		''' The base-class load entry point. It routes to SetValues, so the same
		''' merge-over-existing-values behaviour applies.
		''' </summary>
		Public Overrides Sub SetValuesFromDataFormItem( ByVal dataFormItem As DataFormItem )
			SetValues(dataFormItem)
		End Sub


		#End Region

	End Class

End Namespace
