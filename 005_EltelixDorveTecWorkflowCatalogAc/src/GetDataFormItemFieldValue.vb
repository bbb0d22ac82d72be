' Reads one field from a data form item's XML and exposes its value in several typed forms.
' Execute parses the XML into a DataFormItem and looks up the field id. It stops silently, leaving
' every output unset, when the XML or id is empty, the field is absent or its value is Nothing.
' Otherwise it sets ValueAsObject and hands the raw value to GetValues, which fills ValueAsString
' and whichever typed outputs the value matches or parses as.
Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports Eltelix.DorveTec.XmlTypes.DataForms

<ActivityToolboxInfo(GetType(GetDataFormItemFieldValue), "Eltelix.DorveTec.Workflow.CatalogActivities.dataformitemgetfieldvalueToolbox.png")>
<Designer(GetType(GetDataFormItemFieldValueDesigner))>
Public Class GetDataFormItemFieldValue
    Inherits CodeActivity

    <RequiredArgument>
    Public Property DataFormItemXml() As InArgument(Of String)
    <RequiredArgument>
    Public Property FieldId() As InArgument(Of String)

    Public Property ValueAsObject As OutArgument(Of Object)
    Public Property ValueAsString As OutArgument(Of String)
    Public Property ValueAsBoolean As OutArgument(Of Boolean)
    Public Property ValueAsByte As OutArgument(Of Byte)
    Public Property ValueAsShort As OutArgument(Of Short)
    Public Property ValueAsInteger As OutArgument(Of Integer)
    Public Property ValueAsLong As OutArgument(Of Long)
    Public Property ValueAsDate As OutArgument(Of Date)
    Public Property ValueAsDecimal As OutArgument(Of Decimal)
    Public Property ValueAsGuid As OutArgument(Of Guid)

    Protected Overrides Sub Execute(context As CodeActivityContext)
        Dim xml As String = Me.DataFormItemXml.Get(context)
        If String.IsNullOrEmpty(xml) Then Return
        Dim fid As String = Me.FieldId.Get(context)
        If String.IsNullOrEmpty(fid) Then Return

        Dim item As DataFormItem = DataFormItem.CreateFromXml(xml)
        Dim fval As DataFormFieldValue = Nothing
        If item.TryGetValue(fid, fval) Then

            Dim tmp As Object = fval.Value

            If tmp Is Nothing Then
                Return
            End If

            Me.ValueAsObject.Set(context, tmp)

            GetValues(fid, context, tmp)

        End If

    End Sub

    ''' <summary>
    ''' ValueAsString is always set, either from the value itself or from its ToString. A Guid, or
    ''' text that parses as one, sets only ValueAsGuid and returns; a Date, or text that parses as a
    ''' date, likewise sets only ValueAsDate. Otherwise the Byte, Boolean, Short, Integer, Decimal
    ''' and Long checks run independently, so one value can fill several outputs, and any output
    ''' whose check fails stays unset.
    ''' </summary>
    Private Sub GetValues(ByVal fid As String, ByVal context As CodeActivityContext, ByVal value As Object)
        Dim tmpStr As String = TryCast(value, String)
        If tmpStr Is Nothing Then
            tmpStr = value.ToString()
        End If
        Me.ValueAsString.Set(context, tmpStr)

        Dim tmpGuid As Guid
        If TypeOf value Is Guid Then
            tmpGuid = CType(value, Guid)
            Me.ValueAsGuid.Set(context, tmpGuid)
            Return
        ElseIf Guid.TryParse(tmpStr, tmpGuid) Then
            Me.ValueAsGuid.Set(context, tmpGuid)
            Return
        End If

        Dim tmpDate As Date
        If TypeOf value Is Date Then
            tmpDate = CType(value, Date)
            Me.ValueAsDate.Set(context, value)
            Return
        ElseIf Date.TryParse(tmpStr, tmpDate) Then
            Me.ValueAsDate.Set(context, tmpDate)
            Return
        End If


        ' Byte.TryParse rejects anything outside 0 to 255, so a boxed Integer 300 that reaches
        ' this point fills Short, Integer, Decimal and Long but not Byte.
        If TypeOf value Is Byte Then
            Me.ValueAsByte.Set(context, CByte(value))
        Else
            Dim tmpByte As Byte
            If Byte.TryParse(tmpStr, tmpByte) Then Me.ValueAsByte.Set(context, tmpByte)
        End If

        ' Boolean.TryParse accepts only "True" or "False" text, ignoring case and surrounding
        ' white space, so the string "true" sets ValueAsBoolean while a number such as 1 does not.
        Dim tmpBool As Boolean
        If TypeOf value Is Boolean Then
            tmpBool = CType(value, Boolean)
            Me.ValueAsBoolean.Set(context, tmpBool)
        ElseIf Boolean.TryParse(tmpStr, tmpBool) Then
            Me.ValueAsBoolean.Set(context, tmpBool)
        End If


        Dim tmpShort As Short
        If TypeOf value Is Short Then
            tmpShort = CType(value, Short)
            Me.ValueAsShort.Set(context, tmpShort)
        ElseIf Short.TryParse(tmpStr, tmpShort) Then
            Me.ValueAsShort.Set(context, tmpShort)
        End If


        Dim tmpInt As Integer
        If TypeOf value Is Integer Then
            tmpInt = CType(value, Integer)
            Me.ValueAsInteger.Set(context, tmpInt)
        ElseIf Integer.TryParse(tmpStr, tmpInt) Then
            Me.ValueAsInteger.Set(context, tmpInt)
        End If


        Dim tmpDec As Decimal
        If TypeOf value Is Decimal Then
            tmpDec = CType(value, Decimal)
            Me.ValueAsDecimal.Set(context, tmpDec)
        ElseIf Decimal.TryParse(tmpStr, tmpDec) Then
            Me.ValueAsDecimal.Set(context, tmpDec)
        End If


        ' Long is checked last. A Long value sets ValueAsLong directly, and its text has already
        ' been tried by the earlier Short, Integer and Decimal checks.
        Dim tmpLong As Long
        If TypeOf value Is Long Then
            tmpLong = CType(value, Long)
            tmpDec = New Decimal(tmpLong)
            Me.ValueAsLong.Set(context, tmpLong)
        ElseIf Long.TryParse(tmpStr, tmpLong) Then
            Me.ValueAsLong.Set(context, tmpLong)
        End If


    End Sub

End Class
