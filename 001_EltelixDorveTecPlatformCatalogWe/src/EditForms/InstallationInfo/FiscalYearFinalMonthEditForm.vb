Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.InstallationInfo
  ''' <summary>
  ''' This class is automatically generated to expose the strongly-typed data form data
  ''' and system-defined values associated with the data form.
  ''' </summary>
  ''' <remarks>
  ''' </remarks>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class FiscalYearFinalMonthEditFormData
    Inherits EditFormData

    ''' <summary>
    ''' Initializes a new instance of the FiscalYearFinalMonthEditFormData class.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
      MyBase.New(Nothing) 'null must be passed to ensure no reader is created
    End Sub

    ''' <summary>
    ''' Loads data into the class instance; use whevener returning data from a 
    ''' DataFormLoadReply object. 
    ''' </summary>
    ''' <param name="reply"></param>
    ''' <param name="request"></param>
    ''' <remarks></remarks>
    Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
      ' request is dereferenced first, so it must not be Nothing. A reply of Nothing, or a reply
      ' without a DataFormItem, is accepted and leaves FISCALYEARFINALMONTH at 0.
      MyBase.New(request.RecordID)
      If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
        SetValues(reply.DataFormItem)
      End If
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the FiscalYearFinalMonthEditFormData class 
    ''' from a DataFormItem instance.
    ''' </summary>
    ''' <param name="dfi">The DataFormItem instance to load values from.</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal dfi As DataFormItem)
      ' A dfi of Nothing is accepted and leaves FISCALYEARFINALMONTH at 0.
      If dfi IsNot Nothing Then SetValues(dfi)
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the FiscalYearFinalMonthEditFormData class 
    ''' from a DataFormItem XML string.
    ''' </summary>
    ''' <param name="dataFormItemXml">The DataFormItem instance in XML to load from.</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal dataFormItemXml As String)
      MyBase.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary>
    ''' Gets or sets the value of the 'Ending month of fiscal year' field, which The final month of your organization's fiscal year.
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum FISCALYEARFINALMONTHVALUES
      ' Summary:
      '     Gets or sets the value of the 'January' item, which indicates the month ending
      '     your fiscal yea.
      January = 1
      '
      ' Summary:
      '     Gets or sets the value of the 'February' item, which indicates the month ending
      '     your fiscal yea.
      February = 2
      '
      ' Summary:
      '     Gets or sets the value of the 'March' item, which indicates the month ending
      '     your fiscal yea.
      March = 3
      '
      ' Summary:
      '     Gets or sets the value of the 'April' item, which indicates the month ending
      '     your fiscal yea.
      April = 4
      '
      ' Summary:
      '     Gets or sets the value of the 'May' item, which indicates the month ending your
      '     fiscal yea.
      May = 5
      '
      ' Summary:
      '     Gets or sets the value of the 'June' item, which indicates the month ending your
      '     fiscal yea.
      June = 6
      '
      ' Summary:
      '     Gets or sets the value of the 'July' item, which indicates the month ending your
      '     fiscal yea.
      July = 7
      '
      ' Summary:
      '     Gets or sets the value of the 'August' item, which indicates the month ending
      '     your fiscal yea.
      August = 8
      '
      ' Summary:
      '     Gets or sets the value of the 'September' item, which indicates the month ending
      '     your fiscal yea.
      September = 9
      '
      ' Summary:
      '     Gets or sets the value of the 'October' item, which indicates the month ending
      '     your fiscal yea.
      October = 10
      '
      ' Summary:
      '     Gets or sets the value of the 'November' item, which indicates the month ending
      '     your fiscal yea.
      November = 11
      '
      ' Summary:
      '     Gets or sets the value of the 'December' item, which indicates the month ending
      '     your fiscal yea.
      December = 12
    End Enum

    ''' <summary>
    ''' Gets or sets the value of the 'Ending month of fiscal year' field, which The final month of your organization's fiscal year.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property FISCALYEARFINALMONTH() As FISCALYEARFINALMONTHVALUES

    ''' <summary>
    ''' Gets the GUID associated with the data form that this class represents.
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
        Return FiscalYearFinalMonthEditForm.SpecId
      End Get
    End Property

    ''' <summary>
    ''' Serializes the form data to an XML node suitable for saving.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function ToDataFormItem() As DataFormItem
      Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' From the configured DataFormItem instance, this code sets the field values to
    ''' the corresponding public properties in the form data class.
    ''' </summary>
    ''' <param name="dfi"></param>
    ''' <remarks></remarks>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
      Dim value As Object = Nothing
      Dim dffv As DataFormFieldValue = Nothing
      dffv = Nothing
      value = Nothing
      dffv = Nothing
      ' The value is read raw so that both shapes handled below are accepted. A string goes
      ' through DataListUtility.DataListStringValueToInt, and anything else is cast to Int32. A
      ' missing field, a Nothing entry, a Nothing value or DBNull leaves FISCALYEARFINALMONTH
      ' unchanged.
      If dfi.TryGetValue("FISCALYEARFINALMONTH", dffv) Then
        If dffv IsNot Nothing Then
          value = dffv.Value
          If value IsNot Nothing AndAlso value IsNot DBNull.Value Then
            If TypeOf value Is String Then
              FISCALYEARFINALMONTH = CType(DataListUtility.DataListStringValueToInt(CType(value, String)), FISCALYEARFINALMONTHVALUES)
            Else
              ' CType to Int32 throws InvalidCastException for a value that cannot convert to an
              ' integer. The enum cast does not check the range: 13 is stored as 13, which
              ' FISCALYEARFINALMONTHVALUES_GetDescription maps to String.Empty.
              FISCALYEARFINALMONTH = CType(CType(value, Int32), FISCALYEARFINALMONTHVALUES)
            End If
          End If
        End If
      End If
    End Sub

    ''' <summary>
    ''' From the currently configured field values in the class's public properties,
    ''' this code builds a DataFormItem instance suitable for saving.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function BuildDataFormItemForSave() As DataFormItem
      Dim dfi As New DataFormItem()
      Dim value As Object = Nothing
      ' FISCALYEARFINALMONTH is a non-nullable enum, so the boxed value is never Nothing and the
      ' field is always written. An instance made with New() and never loaded holds 0, which is
      ' none of the twelve months, and that 0 is what gets sent.
      value = FISCALYEARFINALMONTH
      dfi.SetValueIfNotNull("FISCALYEARFINALMONTH", value)

      Return dfi
    End Function

    ''' <summary>
    ''' See EditFormData.SetValuesFromDataFormItem(DataFormItem).
    ''' </summary>
    ''' <param name="dataFormItem"></param>
    ''' <remarks></remarks>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
      SetValues(dataFormItem)
    End Sub
  End Class

  ''' <summary>
  ''' This class has shared methods that provide constant values for use in application code
  ''' that will reference these fields and values in an edit form. 
  ''' The constants are equivalent to the system codes of this form.
  ''' </summary>
  ''' <remarks></remarks>
  Public NotInheritable Class FiscalYearFinalMonthEditFormCodes

    Private Sub New()
      'this class has only shared methods, so it should never be constructed.
    End Sub

    ''' <summary>
    ''' Returns a list of descriptions for the selection.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function FISCALYEARFINALMONTHVALUES_GetList() As String()
      ' descriptions(11) declares an upper bound of 11, giving twelve entries. The array is
      ' zero-based but the enum starts at 1, so the index is the month value minus one. For
      ' example, March = 3 sits at index 2.
      Dim descriptions(11) As String
      descriptions(0) = "January"
      descriptions(1) = "February"
      descriptions(2) = "March"
      descriptions(3) = "April"
      descriptions(4) = "May"
      descriptions(5) = "June"
      descriptions(6) = "July"
      descriptions(7) = "August"
      descriptions(8) = "September"
      descriptions(9) = "October"
      descriptions(10) = "November"
      descriptions(11) = "December"
      Return descriptions
    End Function

    ''' <summary>
    ''' Returns the proper enum ID from a description. Raises an exception if the 
    ''' description is not found.
    ''' </summary>
    ''' <param name="description"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function FISCALYEARFINALMONTHVALUES_GetId(ByVal description As String) As FiscalYearFinalMonthEditFormData.FISCALYEARFINALMONTHVALUES
      ' Only the exact month names returned by FISCALYEARFINALMONTHVALUES_GetList match. Any other
      ' text throws ArgumentOutOfRangeException, including Nothing or an abbreviation such as Jan.
      Select Case description
        Case "January" : Return FiscalYearFinalMonthEditFormData.FISCALYEARFINALMONTHVALUES.January
        Case "February" : Return FiscalYearFinalMonthEditFormData.FISCALYEARFINALMONTHVALUES.February
        Case "March" : Return FiscalYearFinalMonthEditFormData.FISCALYEARFINALMONTHVALUES.March
        Case "April" : Return FiscalYearFinalMonthEditFormData.FISCALYEARFINALMONTHVALUES.April
        Case "May" : Return FiscalYearFinalMonthEditFormData.FISCALYEARFINALMONTHVALUES.May
        Case "June" : Return FiscalYearFinalMonthEditFormData.FISCALYEARFINALMONTHVALUES.June
        Case "July" : Return FiscalYearFinalMonthEditFormData.FISCALYEARFINALMONTHVALUES.July
        Case "August" : Return FiscalYearFinalMonthEditFormData.FISCALYEARFINALMONTHVALUES.August
        Case "September" : Return FiscalYearFinalMonthEditFormData.FISCALYEARFINALMONTHVALUES.September
        Case "October" : Return FiscalYearFinalMonthEditFormData.FISCALYEARFINALMONTHVALUES.October
        Case "November" : Return FiscalYearFinalMonthEditFormData.FISCALYEARFINALMONTHVALUES.November
        Case "December" : Return FiscalYearFinalMonthEditFormData.FISCALYEARFINALMONTHVALUES.December
        Case Else : Throw New ArgumentOutOfRangeException("description")
      End Select
    End Function

    ''' <summary>
    ''' Returns the description associated with an FISCALYEARFINALMONTHVALUES enum member.
    ''' </summary>
    ''' <param name="id"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function FISCALYEARFINALMONTHVALUES_GetDescription(ByVal id As FiscalYearFinalMonthEditFormData.FISCALYEARFINALMONTHVALUES) As String
      Select Case id
        Case FiscalYearFinalMonthEditFormData.FISCALYEARFINALMONTHVALUES.January : Return "January"
        Case FiscalYearFinalMonthEditFormData.FISCALYEARFINALMONTHVALUES.February : Return "February"
        Case FiscalYearFinalMonthEditFormData.FISCALYEARFINALMONTHVALUES.March : Return "March"
        Case FiscalYearFinalMonthEditFormData.FISCALYEARFINALMONTHVALUES.April : Return "April"
        Case FiscalYearFinalMonthEditFormData.FISCALYEARFINALMONTHVALUES.May : Return "May"
        Case FiscalYearFinalMonthEditFormData.FISCALYEARFINALMONTHVALUES.June : Return "June"
        Case FiscalYearFinalMonthEditFormData.FISCALYEARFINALMONTHVALUES.July : Return "July"
        Case FiscalYearFinalMonthEditFormData.FISCALYEARFINALMONTHVALUES.August : Return "August"
        Case FiscalYearFinalMonthEditFormData.FISCALYEARFINALMONTHVALUES.September : Return "September"
        Case FiscalYearFinalMonthEditFormData.FISCALYEARFINALMONTHVALUES.October : Return "October"
        Case FiscalYearFinalMonthEditFormData.FISCALYEARFINALMONTHVALUES.November : Return "November"
        Case FiscalYearFinalMonthEditFormData.FISCALYEARFINALMONTHVALUES.December : Return "December"
        ' An undefined value returns String.Empty instead of throwing. This includes 0 from an
        ' instance that was never loaded.
        Case Else : Return String.Empty
      End Select
    End Function

  End Class

  ''' <summary>
  ''' This class provides loading services for the data form.
  ''' </summary>
  ''' <remarks></remarks>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class FiscalYearFinalMonthEditForm

    ''' <summary>
    ''' Every request from CreateLoadRequest carries this ID.
    ''' FiscalYearFinalMonthEditFormData.DataFormInstanceID returns the same ID through SpecId, so
    ''' loading and saving name the same form.
    ''' </summary>
    Private Shared ReadOnly _specId As New Guid("{9725A840-5461-4b46-A93D-3CFBA44078DA}")

    ''' <summary>
    ''' Private constructor ensures that forms are only used in a
    ''' shared manner via the defined Shared methods.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Gets the GUID ID associated with the data form with which this editdataform class
    ''' is associated.
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property SpecId() As Guid
      Get
        Return _specId
      End Get
    End Property

    ''' <summary>
    ''' Returns a DataFormLoadRequest object that is preset with the specification
    ''' (edit form dialog) id of this form. Configure this request with a valid
    ''' record ID and pass it to LoadData() to load the data form.
    ''' </summary>
    ''' <param name="provider"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
      ' The returned request carries only the spec ID. RecordID must still be set before the
      ' request is passed to LoadData.
      Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <summary>
    ''' Loads the data form based on the record ID.
    ''' </summary>
    ''' <param name="provider"></param>
    ''' <param name="recordID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As FiscalYearFinalMonthEditFormData
      Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
      ' recordID is passed through as given. This method does not check that it is present or well
      ' formed.
      request.RecordID = recordID
      Return LoadData(provider, request)
    End Function

    ''' <summary>
    ''' Loads the data form.
    ''' </summary>
    ''' <param name="provider"></param>
    ''' <param name="request"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As FiscalYearFinalMonthEditFormData
      Return DataFormServices.GetFormData(Of FiscalYearFinalMonthEditFormData)(provider, request)
    End Function

  End Class

End Namespace
