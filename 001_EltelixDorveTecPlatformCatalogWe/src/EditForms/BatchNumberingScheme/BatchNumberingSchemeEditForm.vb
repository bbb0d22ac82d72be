Option Strict On
Imports System.Xml
Imports System.Xml.XPath
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.Metadata
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.BatchNumberingScheme
    ''' <summary>
    ''' Static proxy for one data form. It has only shared members and no instances, and it reads
    ''' its spec id once per application domain.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BatchNumberingSchemeEditForm

        ''' <summary>
        ''' Written only by the shared constructor. Both SpecId and
        ''' BatchNumberingSchemeEditFormData.DataFormInstanceID read it, so the proxy and the data
        ''' class always report the same spec.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid

        ' /// <summary>
        ' /// Static constructor that retrieves the id of this data form spec from the metadata
        ' /// Provider.
        ' /// </summary>
        Shared Sub New()

            ' Runs before the first use of any shared member. If this lookup throws, the type
            ' fails with TypeInitializationException and stays unusable for the rest of the
            ' application domain.
            BatchNumberingSchemeEditForm._specId = WebApiMetadataProvider.GetDataFormSpecId("Catalog/BatchNumberingScheme/EditForms/BatchNumberingSchemeEditForm.df.xml")

        End Sub

        ' /// <summary>
        ' /// Private constructor (to prevent instantiation)
        ' /// </summary>
        Private Sub New()

        End Sub

        ' /// <summary>
        ' /// Can be used to get the ID of the DataFormSpec that this proxy represents
        ' /// </summary>
        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return BatchNumberingSchemeEditForm._specId
            End Get
        End Property

        ' /// <summary>
        ' /// Creates a DataFormLoadRequest for the current data form.
        ' /// </summary>
        Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            ' The request is bound only to this form's spec id. Callers set RecordID or other
            ' fields before handing it to LoadData.
            Return DataFormServices.CreateDataFormLoadRequest(provider, BatchNumberingSchemeEditForm._specId)

        End Function

        ''' <summary>
        ''' Convenience overload that builds the request, sets the record id and delegates to the
        ''' request overload.
        ''' </summary>
        Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordID As String) As BatchNumberingSchemeEditFormData
            Dim request As DataFormLoadRequest = CreateLoadRequest(provider)

            ' Must be set before the call below, because the built request carries only the spec
            ' id.
            request.RecordID = recordID

            Return LoadData(provider, request)
        End Function
        ' /// <summary>
        ' /// Executes this request on the WebAPI and returns the resulting
        ' /// BatchNumberingSchemeEditFormData.
        ' /// </summary>
        Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As BatchNumberingSchemeEditFormData
            ' The type argument picks the class the reply is turned into. It must stay
            ' BatchNumberingSchemeEditFormData for the return type to hold.
            Return DataFormServices.GetFormData(Of BatchNumberingSchemeEditFormData)(provider, request)
        End Function

    End Class

    ''' <summary>
    ''' One client-side copy of a scheme's fields. Enum fields start at 0, which matches no declared
    ''' member, until a load or a caller assigns them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BatchNumberingSchemeEditFormData
        Inherits Eltelix.DorveTec.WebAPI.EditFormData

        Private _NAME As String

        ''' <summary>
        ''' Nullable so that "no value loaded" stays distinct from a start sequence of 0.
        ''' </summary>
        Private _STARTSEQUENCE As System.Nullable(Of Integer)

        ''' <summary>
        ''' Holds 0 until assigned, and 0 is not a member of SEQUENCEPLACECODEVALUES.
        ''' </summary>
        Private _SEQUENCEPLACECODE As BatchNumberingSchemeEditFormData.SEQUENCEPLACECODEVALUES

        ''' <summary>
        ''' Nothing means not loaded or not set, which is distinct from False. The same holds for
        ''' INCLUDEDATEFORMAT and RESETSEQUENCE.
        ''' </summary>
        Private _INCLUDELABEL As System.Nullable(Of Boolean)

        Private _USERDEFINEDLABEL As String

        Private _LABELPLACECODE As BatchNumberingSchemeEditFormData.LABELPLACECODEVALUES

        Private _INCLUDEDATEFORMAT As System.Nullable(Of Boolean)

        Private _DATEFORMATCODE As BatchNumberingSchemeEditFormData.DATEFORMATCODEVALUES

        Private _DATEFORMATPLACECODE As BatchNumberingSchemeEditFormData.DATEFORMATPLACECODEVALUES

        ''' <summary>
        ''' Filled by SetValues but never written by BuildDataFormItemForSave, so a value set on the
        ''' client does not reach a save.
        ''' </summary>
        Private _NEXTNUMBER As String

        Private _RESETSEQUENCE As System.Nullable(Of Boolean)

        Public Sub New()
            ' The base gets no record id.
            MyBase.New(Nothing)

        End Sub

        Friend Sub New(reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            ' request is dereferenced unconditionally and must not be Nothing. reply may be
            ' Nothing or have no item, and then every field keeps its default.
            MyBase.New(request.RecordID)

            If Not reply Is Nothing AndAlso Not reply.DataFormItem Is Nothing Then
                SetValues(reply.DataFormItem)
            End If

        End Sub

        Public Sub New(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)

            ' A Nothing item leaves every field at its default instead of failing.
            If Not dfi Is Nothing Then
                SetValues(dfi)
            End If

        End Sub

        Public Sub New(dataFormItemXml As String)

            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Property NAME As String
            Get
                Return Me._NAME
            End Get
            Set(value As String)
                Me._NAME = value

            End Set
        End Property

        '/// <summary>
        '/// Allows a user to specify the first sequence number to be used to automatically
        '/// generate batch numbers
        '/// </summary>
        Public Property STARTSEQUENCE As Nullable(Of Integer)
            Get
                Return Me._STARTSEQUENCE
            End Get
            Set(value As Nullable(Of Integer))
                Me._STARTSEQUENCE = value

            End Set
        End Property

        '/// <summary>
        '/// Allows customer the option of selecting the placement for the Sequence Number Compoenent of the Batch
        '/// Number
        '/// </summary>
        Public Property SEQUENCEPLACECODE As SEQUENCEPLACECODEVALUES
            Get
                Return Me._SEQUENCEPLACECODE
            End Get
            Set(value As SEQUENCEPLACECODEVALUES)
                Me._SEQUENCEPLACECODE = value

            End Set
        End Property

        '/// <summary>
        '/// The checkbox that allows the user to indicate if they want to include a label on their batch number.
        '/// </summary>
        Public Property INCLUDELABEL As Nullable(Of Boolean)
            Get
                Return Me._INCLUDELABEL
            End Get
            Set(value As Nullable(Of Boolean))
                Me._INCLUDELABEL = value

            End Set
        End Property

        '/// <summary>
        '/// allows customer to manually input a custome label to use when generating batch numbers.
        '/// </summary>
        Public Property USERDEFINEDLABEL As String
            Get
                Return Me._USERDEFINEDLABEL
            End Get
            Set(value As String)
                Me._USERDEFINEDLABEL = value

            End Set
        End Property

        '/// <summary>
        '/// Allows customer to indicate where the Label should be placed in the system generated Batch number
        '/// </summary>
        Public Property LABELPLACECODE As LABELPLACECODEVALUES
            Get
                Return Me._LABELPLACECODE
            End Get
            Set(value As LABELPLACECODEVALUES)
                Me._LABELPLACECODE = value

            End Set
        End Property

        '/// <summary>
        '/// Allows customer to select a checkbox to indicate if they want to include the date format in the Batch
        '/// Number generation
        '/// </summary>
        Public Property INCLUDEDATEFORMAT As Nullable(Of Boolean)
            Get
                Return Me._INCLUDEDATEFORMAT
            End Get
            Set(value As Nullable(Of Boolean))
                Me._INCLUDEDATEFORMAT = value

            End Set
        End Property

        '/// <summary>
        '/// Allows customer to select their prefered Date Format Code. Date will also reflect the date the batch is
        '/// being created.
        '/// </summary>
        Public Property DATEFORMATCODE As DATEFORMATCODEVALUES
            Get
                Return Me._DATEFORMATCODE
            End Get
            Set(value As DATEFORMATCODEVALUES)
                Me._DATEFORMATCODE = value

            End Set
        End Property

        Public Property DATEFORMATPLACECODE As DATEFORMATPLACECODEVALUES
            Get
                Return Me._DATEFORMATPLACECODE
            End Get
            Set(value As DATEFORMATPLACECODEVALUES)
                Me._DATEFORMATPLACECODE = value

            End Set
        End Property

        '/// <summary>
        '/// Shows user the next Batch Number to be generated
        '/// </summary>
        Public Property NEXTNUMBER As String
            Get
                Return Me._NEXTNUMBER
            End Get
            Set(value As String)
                Me._NEXTNUMBER = value

            End Set
        End Property

        '/// <summary>
        '/// Will allow customer to choose to reset their sequence number on total batch number generated instead of
        '/// total number allocated to a business unit.
        '/// </summary>
        Public Property RESETSEQUENCE As Nullable(Of Boolean)
            Get
                Return Me._RESETSEQUENCE
            End Get
            Set(value As Nullable(Of Boolean))
                Me._RESETSEQUENCE = value

            End Set
        End Property

        '/// <summary>
        '/// Overrides the base EditFormData property to assign the ID of the DataFormSpec that this class
        '/// represents.
        '/// </summary>
        Public Overrides ReadOnly Property DataFormInstanceID As Guid

            Get
                ' Ties every instance to this form's spec, whatever record it holds.
                Return BatchNumberingSchemeEditForm.SpecId

            End Get

        End Property

        '/// <summary>
        '/// Overrides the base EditFormData method to save changes to the data form.
        '/// </summary>
        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

            ' Builds a new item from the current property values on each call, so later property
            ' changes need another call.
            Return BuildDataFormItemForSave()

        End Function

        ' /// <summary>
        ' /// Sets the property values of the current object according to the values contained
        ' /// in the DataFormItem object. NOTE: This just sets the values, it does not affect
        ' /// the dirty properties
        ' /// </summary>
        ' <param name="dfi"></param>
        Friend Sub SetValues(dfi As DataFormItem)

            Dim bb As Boolean
            Dim b As Byte
            Dim obj As Object = Nothing
            Dim fTemp As DataFormFieldValue = Nothing

            Dim v_str As String
            v_str = Nothing

            '//NAME is a string field
            v_str = Nothing
            ' Each field is assigned only when present in the item. Absent fields keep their
            ' current value, so calling this on a loaded object merges rather than replaces.
            If dfi.TryGetValueForPropertyAssignment("NAME", v_str) Then
                NAME = v_str
            End If
            obj = Nothing
            fTemp = Nothing
            ' Read raw instead of through the typed helper because the value may arrive either as
            ' a string or already typed.
            If dfi.TryGetValue("STARTSEQUENCE", fTemp) Then

                '//STARTSEQUENCE is an Integer or Decimal field.
                If fTemp IsNot Nothing Then
                    obj = fTemp.Value

                    ' Nothing or DBNull leaves STARTSEQUENCE as it was; neither clears it.
                    If Not obj Is Nothing AndAlso obj IsNot DBNull.Value Then
                        '//In this case, the value in the dfi is a string, so we need to convert it.
                        If TypeOf obj Is [String] Then
                            STARTSEQUENCE = DataListUtility.DataListStringValueToInt(CStr(obj))
                            '//In this case, the value in the dfi is already the type we want, so assign it directly.
                        Else
                            ' A boxed Integer unboxes to Nullable(Of Integer) here, while a boxed
                            ' value of any other numeric type throws InvalidCastException.
                            STARTSEQUENCE = DirectCast(obj, Nullable(Of Integer))

                        End If

                    End If

                End If

            End If

            '//SEQUENCEPLACECODE is an enum field
            b = 0
            If dfi.TryGetValueForPropertyAssignment("SEQUENCEPLACECODE", b) Then
                ' CType from Byte does no range check. A stored 4 becomes SEQUENCEPLACECODEVALUES
                ' value 4, which has no named member.
                SEQUENCEPLACECODE = CType(b, SEQUENCEPLACECODEVALUES)
            End If

            '//INCLUDELABEL is a boolean field
            bb = False
            If dfi.TryGetValueForPropertyAssignment("INCLUDELABEL", bb) Then
                INCLUDELABEL = bb
            End If

            '//USERDEFINEDLABEL is a string field
            v_str = Nothing
            If dfi.TryGetValueForPropertyAssignment("USERDEFINEDLABEL", v_str) Then
                USERDEFINEDLABEL = v_str
            End If

            '//LABELPLACECODE is an enum field
            b = 0
            If dfi.TryGetValueForPropertyAssignment("LABELPLACECODE", b) Then
                LABELPLACECODE = CType(b, LABELPLACECODEVALUES)
            End If

            '//INCLUDEDATEFORMAT is a boolean field
            bb = False
            If dfi.TryGetValueForPropertyAssignment("INCLUDEDATEFORMAT", bb) Then
                INCLUDEDATEFORMAT = bb
            End If

            '//DATEFORMATCODE is an enum field
            b = 0
            If dfi.TryGetValueForPropertyAssignment("DATEFORMATCODE", b) Then
                ' Declared members run 1 to 20; any other byte passes through unchecked.
                DATEFORMATCODE = CType(b, DATEFORMATCODEVALUES)
            End If

            '//DATEFORMATPLACECODE is an enum field
            b = 0
            If dfi.TryGetValueForPropertyAssignment("DATEFORMATPLACECODE", b) Then
                DATEFORMATPLACECODE = CType(b, DATEFORMATPLACECODEVALUES)
            End If

            '//NEXTNUMBER is a string field
            v_str = Nothing
            If dfi.TryGetValueForPropertyAssignment("NEXTNUMBER", v_str) Then
                ' Loaded for display only; see BuildDataFormItemForSave.
                NEXTNUMBER = v_str
            End If

            '//RESETSEQUENCE is a boolean field
            bb = False
            If dfi.TryGetValueForPropertyAssignment("RESETSEQUENCE", bb) Then
                RESETSEQUENCE = bb
            End If

        End Sub

        Private Function BuildDataFormItemForSave() As DataFormItem
            ' A new item holds only what is set below, and NEXTNUMBER is never among those fields.
            Dim dfi As New DataFormItem()
            Dim obj As Object = Nothing

            '//NAME is a extended String field
            obj = NAME
            dfi.SetValueIfNotNull("NAME", obj)

            '//STARTSEQUENCE is a Integer (or Decimal) field.
            obj = STARTSEQUENCE
            ' A Nullable with no value boxes to Nothing, so an unset STARTSEQUENCE gives a null
            ' obj here. The same holds for the three Boolean flags.
            dfi.SetValueIfNotNull("STARTSEQUENCE", obj)

            '//SEQUENCEPLACECODE is a enum field
            obj = SEQUENCEPLACECODE
            ' An enum never boxes to Nothing, so obj is non-null here even when the field was
            ' never set and holds 0.
            dfi.SetValueIfNotNull("SEQUENCEPLACECODE", obj)

            '//INCLUDELABEL is a boolean field
            obj = INCLUDELABEL
            dfi.SetValueIfNotNull("INCLUDELABEL", obj)

            '//USERDEFINEDLABEL is a extended String field
            obj = USERDEFINEDLABEL
            dfi.SetValueIfNotNull("USERDEFINEDLABEL", obj)

            '//LABELPLACECODE is a enum field
            obj = LABELPLACECODE
            dfi.SetValueIfNotNull("LABELPLACECODE", obj)

            '//INCLUDEDATEFORMAT is a boolean field
            obj = INCLUDEDATEFORMAT
            dfi.SetValueIfNotNull("INCLUDEDATEFORMAT", obj)

            '//DATEFORMATCODE is a enum field
            obj = DATEFORMATCODE
            dfi.SetValueIfNotNull("DATEFORMATCODE", obj)

            '//DATEFORMATPLACECODE is a enum field
            obj = DATEFORMATPLACECODE
            dfi.SetValueIfNotNull("DATEFORMATPLACECODE", obj)

            '//RESETSEQUENCE is a boolean field
            obj = RESETSEQUENCE
            dfi.SetValueIfNotNull("RESETSEQUENCE", obj)

            Return dfi
        End Function

        Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)

            ' Same merge rule as SetValues: fields missing from dataFormItem keep their values.
            SetValues(dataFormItem)

        End Sub

        ''' <summary>
        ''' Values start at 1 with no 0 member. Value N pairs with index N - 1 of
        ''' SEQUENCEPLACECODEVALUES_GetList.
        ''' </summary>
        Public Enum SEQUENCEPLACECODEVALUES

            Value1 = 1

            Value2 = 2

            Value3 = 3

        End Enum

        Public Enum LABELPLACECODEVALUES

            Value1 = 1

            Value2 = 2

            Value3 = 3

        End Enum

        ''' <summary>
        ''' Value N pairs with index N - 1 of DATEFORMATCODEVALUES_GetList. For example, 13
        ''' (Value13_MMDDYY) is index 12, "MM/DD/YY". Values 1-6 use hyphens, 7-12 no separator,
        ''' 13-18 slashes, and 19-20 are year only.
        ''' </summary>
        Public Enum DATEFORMATCODEVALUES

            MMDDYY = 1

            MMDDYYYY = 2

            MMYY = 3

            MMYYYY = 4

            DDMMYY = 5

            DDMMYYYY = 6

            Value7_MMDDYY = 7

            Value8_MMDDYYYY = 8

            Value9_MMYY = 9

            Value10_MMYYYY = 10

            Value11_DDMMYY = 11

            Value12_DDMMYYYY = 12

            Value13_MMDDYY = 13

            Value14_MMDDYYYY = 14

            Value15_MMYY = 15

            Value16_MMYYYY = 16

            Value17_DDMMYY = 17

            Value18_DDMMYYYY = 18

            YY = 19

            YYYY = 20

        End Enum

        Public Enum DATEFORMATPLACECODEVALUES

            Value1 = 1

            Value2 = 2

            Value3 = 3

        End Enum

    End Class

End Namespace
