' Holds the two optional dates of one fundraiser edit form and converts them to and from the
' DataFormItem that the data form services exchange. Loading goes through the reply or item
' constructor, or through SetValuesFromDataFormItem, into SetValues, which copies each field found
' in the item onto its property. Saving goes through ToDataFormItem into BuildDataFormItemForSave,
' which writes the properties back under the same field names. DataFormInstanceID ties this data
' to FundraiserConstituencyEditForm.SpecId.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.FundraiserDateRange


<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class FundraiserConstituencyEditFormData
    Inherits EditFormData

    Public Sub New()
        ' Starts with no record ID, and both dates stay Nothing until they are set or loaded.
        MyBase.New(CStr(Nothing))
    End Sub
    
    ''' <summary>
    ''' The record ID is taken from request, so request must not be Nothing; a Nothing reply or
    ''' reply item leaves both dates Nothing.
    ''' </summary>
    Friend Sub New(reply As DataFormLoadReply, request As DataFormLoadRequest)
        MyBase.New(request.RecordID)
        If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
            SetValues(reply.DataFormItem)
        End If
    End Sub
    
    ''' <summary>
    ''' A Nothing item is skipped, which leaves both dates Nothing.
    ''' </summary>
    Public Sub New(dfi As DataFormItem)
        If dfi IsNot Nothing Then
            SetValues(dfi)
        End If
    End Sub
    
    ''' <summary>
    ''' Creates a strongly typed instance of FundraiserConstituencyEditFormData from the contents of dataFormItemXml.
    ''' </summary>
    Public Sub New(dataFormItemXml As String)
        ' Goes to the inherited string overload of SetValuesFromDataFormItem; only the
        ' DataFormItem overload is overridden here.
        Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    '*******************************************************************************
    ' Fields
    '
    Private _DATEFROM As Nullable(Of DateTime)
    Private _DATETO As Nullable(Of DateTime)

    '*******************************************************************************
    ' Properties
    '
    Public Property DATEFROM As Nullable(Of DateTime)
        Get
            Return _DATEFROM
        End Get
        Set
            _DATEFROM = Value
        End Set
    End Property

    Public Property DATETO As Nullable(Of DateTime)
        Get
            Return _DATETO
        End Get
        Set
            _DATETO = Value
        End Set
    End Property

    ''' <summary>
    ''' DataFormInstanceID is required for data forms to function.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID As Guid
        Get
            Return FundraiserConstituencyEditForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' ToDataFormItem() is required for data forms to function.
    ''' </summary>
    Public Overrides Function ToDataFormItem() As DataFormItem
        Return BuildDataFormItemForSave()
    End Function

    '*******************************************************************************
    ' Methods
    '
    Friend Sub SetValues(dfi As DataFormItem)
        Dim tempNullableDate As Nullable(Of DateTime)
        Dim fieldValue As DataFormFieldValue = Nothing
        Dim refIdLookupInfo As Object = Nothing

        ' A field missing from the item leaves its property as it was, so calling this on a loaded
        ' instance overwrites only the dates the item carries.
        If dfi.TryGetValueForPropertyAssignment("DATEFROM", tempNullableDate) Then
          DATEFROM = tempNullableDate
        End If

        If dfi.TryGetValueForPropertyAssignment("DATETO", tempNullableDate) Then
          DATETO = tempNullableDate
        End If

    End Sub

    '*******************************************************************************
    ' DataFormItem serializers
    '
    Private Function BuildDataFormItemForSave() As DataFormItem
      Dim dfi As New DataFormItem()
      Dim fieldValue As Object = Nothing
      fieldValue = DATEFROM
      ' An unset Nullable boxes to Nothing, so an empty DATEFROM reaches SetValueIfNotNull as
      ' Nothing rather than as a default date.
      dfi.SetValueIfNotNull("DATEFROM", fieldValue)
      fieldValue = DATETO
      dfi.SetValueIfNotNull("DATETO", fieldValue)

      Return dfi

    End Function

    ''' <summary>
    ''' Sets properties based on values found in the DataFormItem.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
        Me.SetValues(dataFormItem)
    End Sub

End Class

End Namespace
