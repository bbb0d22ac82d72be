' Holds the page edit form's data: a page spec XML string plus an array of translation rows. The
' constructors and SetValuesFromDataFormItem all feed SetValues, which reads PAGESPECXML and
' rebuilds TRANSLATIONS from the nested list through each TRANSLATIONS_DATAITEM's own SetValues.
' ToDataFormItem returns the item built by BuildDataFormItemForSave. DataFormInstanceID reads
' PageEditForm's spec identifier.
#If Not SILVERLIGHT Then
Imports Microsoft.VisualBasic
Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports ProviderService = Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace EditForms.Page


<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb","2010.7.1.0")>  _
Public NotInheritable Class PageEditFormData
    Inherits EditFormData


    ''' <summary>
    ''' Nothing until SetValues or a caller sets it. The TRANSLATIONS array declared below starts as
    ''' Nothing too.
    ''' </summary>
    Private _PAGESPECXML as String
	''' <SummaryMetadata>
	''' <HighLevelModule>App Framework</HighLevelModule>
	''' <Description>The collection of inline data items for the placeholder TRANSLATIONS in this form.</Description>
	''' </SummaryMetadata>
    Public TRANSLATIONS() as TRANSLATIONS_DATAITEM

    ''' <summary>
    ''' A Nothing record ID, cast so the string base constructor is chosen, for a form with no
    ''' record yet.
    ''' </summary>
    Public Sub New ()
        MyBase.New(DirectCast(Nothing, String))
    End Sub


    ''' <summary>
    ''' Reads request.RecordID before any check, so request must be non-Nothing. A Nothing reply or
    ''' DataFormItem leaves the fields unset.
    ''' </summary>
    Friend Sub New(ByVal reply As ProviderService.DataFormLoadReply, request As ProviderService.DataFormLoadRequest)

        MyBase.New(request.RecordID)

        If (reply IsNot Nothing) AndAlso (reply.DataFormItem IsNot Nothing) Then
            SetValues(reply.DataFormItem)
        End If

    End Sub

    ''' <summary>
    ''' A Nothing item leaves the defaults in place.
    ''' </summary>
    Public Sub New(ByVal dfi As DataFormItem)
        MyBase.New()

        If dfi IsNot Nothing Then
            SetValues(dfi)
        End If

    End Sub

    ''' <summary>
    ''' Passes the XML text to the inherited string overload of SetValuesFromDataFormItem.
    ''' </summary>
    Public Sub New(dataFormItemXml As String)
        SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

	' This section contains the public properties of the data form.
	#Region "Public Properties"


	''' <MethodComments>
	''' <CommentGroup>
	''' <HighLevelModule>App Framework</HighLevelModule>
	''' <Comment>PageSpecXml</Comment>
	''' <Returns>String</Returns>
	''' </CommentGroup>
	''' </MethodComments>
	Public Property [PAGESPECXML] As String
		Get
			Return _PAGESPECXML
		End Get
		Set(Value As String)
			_PAGESPECXML = Value
		End Set
	End Property

		#End Region

    ''' <summary>
    ''' Get the data form instance ID for this data form
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID As Guid
        Get
            ' Read from PageEditForm so the loader and data agree on the form.
            Return PageEditForm.SpecId
        End Get
    End Property


	'<UseDefaultImplementation>
    Public Overrides Function ToDataFormItem() As DataFormItem

        Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Updates PAGESPECXML and TRANSLATIONS only where dfi supplies them. Anything missing keeps
    ''' its current value.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)

    Dim objResult As Object = Nothing
    Dim dffvResult As DataFormFieldValue = Nothing


	Dim strNullable as String = Nothing
	Dim dateTimeNullable as Nullable(Of DateTime) = Nothing


	' Start each lookup from Nothing.
	strNullable = Nothing
	If dfi.TryGetValueForPropertyAssignment( "PAGESPECXML", strNullable ) Then
		[PAGESPECXML] = strNullable
	End If


    ' handle placeholder control "TRANSLATIONS"
    objResult = Nothing
    dffvResult = Nothing
	' The lookup can succeed with a Nothing entry, hence the second check.
	If dfi.TryGetValue( "TRANSLATIONS", dffvResult ) AndAlso dffvResult IsNot Nothing THEN
    	objResult = dffvResult.Value
        ' Nothing and DBNull both mean there are no rows to build.
        If objResult IsNot nothing AndAlso objResult IsNot DBNull.Value then
            ' Items is resolved by late binding, which needs Option Strict Off and throws if the
            ' value lacks the member. A Nothing Items leaves TRANSLATIONS unchanged.
            objResult = objResult.Items
            If objResult IsNot nothing then
                Dim arylist As  new List(Of TRANSLATIONS_DATAITEM)
				
                ' Elements must be DataFormItem for the cast to succeed. Example: one entry gives
                ' a one-element array.
                For Each item As DataFormItem In CType(objResult, IEnumerable)
                    Dim tItem As new TRANSLATIONS_DATAITEM
                    tItem.SetValues(item)
                    arylist.Add(tItem)
                Next
                ' The list's array replaces TRANSLATIONS outright, with no merging of earlier
                ' rows.
                objResult = arylist.ToArray()
                TRANSLATIONS = CType(objResult, TRANSLATIONS_DATAITEM())
            End If
        End If
    End If

End Sub

    ''' <summary>
    ''' Writes PAGESPECXML alone into a new item, boxed so Nothing stays Nothing.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem

        Dim result As new DataFormItem()
        Dim resultObj as Object = Nothing

	resultObj = [PAGESPECXML]
	result.SetValueIfNotNull("PAGESPECXML", resultObj)

        Return result

    End Function

  	''' <MethodComments>
    '''	<CommentGroup>
    '''		<HighLevelModule>App Framework</HighLevelModule>
    ''' <Comment>Sets the form data values from the form returned by the server.</Comment>
    '''	</CommentGroup>
    ''' </MethodComments>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)

		' Framework path into the same SetValues the constructors use.
		SetValues(dataFormItem)

	End Sub
	
     
	''' <DataFormItemComments>
    ''' <CommentGroup>
	''' <HighLevelModule>App Framework</HighLevelModule>
    ''' <Comment>Inline Data Item Form Model</Comment>
    ''' <Usage>
    ''' </Usage>
    ''' </CommentGroup>
    ''' </DataFormItemComments>
    Public NotInheritable Class TRANSLATIONS_DATAITEM


	''' <summary>
	''' Values for a single translation row, each Nothing until SetValues reads it.
	''' </summary>
	Private _KEYVALUE as String
	Private _DESCRIPTION as String

		' This section contains the public properties of the data form.
		#Region "Public Properties"


		''' <MethodComments>
		''' <CommentGroup>
		''' <HighLevelModule>App Framework</HighLevelModule>
		''' <Comment>KeyValue</Comment>
		''' <Returns>String</Returns>
		''' </CommentGroup>
		''' </MethodComments>
		Public Property [KEYVALUE] As String
			Get
				Return _KEYVALUE
			End Get
			Set(Value As String)
				_KEYVALUE = Value
			End Set
		End Property

		''' <MethodComments>
		''' <CommentGroup>
		''' <HighLevelModule>App Framework</HighLevelModule>
		''' <Comment>Description</Comment>
		''' <Returns>String</Returns>
		''' </CommentGroup>
		''' </MethodComments>
		Public Property [DESCRIPTION] As String
			Get
				Return _DESCRIPTION
			End Get
			Set(Value As String)
				_DESCRIPTION = Value
			End Set
		End Property

		#End Region


		''' <summary>
		''' Sets KEYVALUE and DESCRIPTION only when the row's item contains them.
		''' </summary>
		Friend Sub SetValues(ByVal dfi As DataFormItem)

    	Dim objResult As Object = Nothing
    	Dim dffvResult As DataFormFieldValue = Nothing

		Dim strNullable as String = Nothing
		Dim dateTimeNullable as Nullable(Of DateTime) = Nothing


		strNullable = Nothing
		If dfi.TryGetValueForPropertyAssignment( "KEYVALUE", strNullable ) Then
			[KEYVALUE] = strNullable
		End If

		strNullable = Nothing
		If dfi.TryGetValueForPropertyAssignment( "DESCRIPTION", strNullable ) Then
			[DESCRIPTION] = strNullable
		End If

	End Sub

	    ''' <summary>
	    ''' Writes the row back under the same two names that SetValues reads.
	    ''' </summary>
	    Friend Function BuildDataFormItemForSave() As DataFormItem

    	    Dim result As new DataFormItem()
        	Dim resultObj as Object = Nothing

		resultObj = [KEYVALUE]
		result.SetValueIfNotNull("KEYVALUE", resultObj)

		resultObj = [DESCRIPTION]
		result.SetValueIfNotNull("DESCRIPTION", resultObj)

	        Return result

	    End Function

    End Class

End Class
End Namespace
#End If
