' Holds the fields of a constituent merge preprocess form and converts them to and from the
' DataFormItem exchanged with the web API. The fields are a record type, source table, filter
' selection, minimum similarity, duplicate deletion flag, output ID set options and a name. The
' reply-based constructor, the DataFormItem constructor and the SetValuesFromDataFormItem override
' load through SetValues, which copies only the fields present in the item. ToDataFormItem writes
' SOURCETABLEID through OVERWRITEOUTPUTIDSET but leaves out CONSTITUENTRECORDTYPEID and NAME, so
' those two travel only from server to client. DataFormInstanceID returns the fixed spec Guid that
' ConstituentMergePreprocessEditForm also uses to build its load requests.
Option Strict On
Option Explicit On

Imports System
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMergeProcess
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.ConstituentMergeProcess
    ''' <summary>
    ''' Strongly typed DataForm form data class for the ConstituentMergePreprocessEditForm DataForm
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentMergePreprocessEditFormData
        Inherits Eltelix.DorveTec.WebAPI.EditFormData
        '  Property fields
        Private _CONSTITUENTRECORDTYPEID As Nullable(Of Guid)
        Private _SOURCETABLEID As Nullable(Of Guid)
        Private _FILTERSELECTIONID As Nullable(Of Guid)
        ''' <summary>
        ''' Unlike the other value fields, this is a plain Decimal, so it defaults to 0 and cannot
        ''' mean "not set". A missing or null value on load keeps the previous number, and on save
        ''' it is always written.
        ''' </summary>
        Private _MINSIMILARITY As Decimal
        Private _DELETEDUPES As Nullable(Of Boolean)
        Private _CREATEOUTPUTIDSET As Nullable(Of Boolean)
        Private _OUTPUTIDSETNAME As String
        Private _OVERWRITEOUTPUTIDSET As Nullable(Of Boolean)
        Private _NAME As String

        ''' <summary>
        ''' Creates a new uninitialized instance of ConstituentMergePreprocessEditFormData. 
        ''' </summary>
        ''' <remarks>This constructor is used when creating new records.</remarks>
        Public Sub New()
            MyBase.New(Nothing)
        End Sub

        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            ' request is used before any check, so it must not be Nothing; a missing reply or
            ' DataFormItem leaves every property at its default.
            MyBase.New(request.RecordID)
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub

        ''' <summary>
        ''' Creates a new instance of ConstituentMergePreprocessEditFormData from the given DataFormItem.
        ''' </summary>
        ''' <remarks>This constructor is used by BBMetal when creating a form data class instance
        ''' at run time.</remarks>
        Public Sub New(ByVal dfi As DataFormItem)
            ' A Nothing item gives an instance with default properties instead of failing in
            ' SetValues, which uses dfi without checking it.
            If dfi IsNot Nothing Then
                Me.SetValues(dfi)
            End If
        End Sub

        ''' <summary>
        ''' Creates a new instance of ConstituentMergePreprocessEditFormData from the given serialized DataFormItem.
        ''' </summary>
        ''' <remarks>This constructor is used by BBMetal when creating a form data 
        ''' class instance at run time.</remarks>
        Public Sub New(ByVal dataFormItemXml As String)
            ' A String argument resolves to the overload inherited from EditFormData, not to the
            ' DataFormItem override below.
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Property CONSTITUENTRECORDTYPEID() As Nullable(Of Guid)
            Get
                Return _CONSTITUENTRECORDTYPEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _CONSTITUENTRECORDTYPEID = value
            End Set
        End Property

        Public Property SOURCETABLEID() As Nullable(Of Guid)
            Get
                Return _SOURCETABLEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _SOURCETABLEID = value
            End Set
        End Property

        Public Property FILTERSELECTIONID() As Nullable(Of Guid)
            Get
                Return _FILTERSELECTIONID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _FILTERSELECTIONID = value
            End Set
        End Property

        Public Property MINSIMILARITY() As Decimal
            Get
                Return _MINSIMILARITY
            End Get
            Set(ByVal value As Decimal)
                _MINSIMILARITY = value
            End Set
        End Property

        Public Property DELETEDUPES() As Nullable(Of Boolean)
            Get
                Return _DELETEDUPES
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _DELETEDUPES = value
            End Set
        End Property

        Public Property CREATEOUTPUTIDSET() As Nullable(Of Boolean)
            Get
                Return _CREATEOUTPUTIDSET
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _CREATEOUTPUTIDSET = value
            End Set
        End Property

        Public Property OUTPUTIDSETNAME() As String
            Get
                Return _OUTPUTIDSETNAME
            End Get
            Set(ByVal value As String)
                _OUTPUTIDSETNAME = value
            End Set
        End Property

        Public Property OVERWRITEOUTPUTIDSET() As Nullable(Of Boolean)
            Get
                Return _OVERWRITEOUTPUTIDSET
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _OVERWRITEOUTPUTIDSET = value
            End Set
        End Property

        Public Property NAME() As String
            Get
                Return _NAME
            End Get
            Set(ByVal value As String)
                _NAME = value
            End Set
        End Property

        ''' <summary>
        ''' Returns the Id of the data form used to generate this class.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                ' This is the same Guid that ConstituentMergePreprocessEditForm passes to
                ' CreateDataFormLoadRequest, so this data and that class's load requests name the
                ' same form spec.
                Return ConstituentMergePreprocessEditForm.SpecId
            End Get
        End Property

        Public Overrides Function ToDataFormItem() As DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' Copies each field found in dfi into its property. An absent field, or a lookup that
        ''' fails, leaves the property as it was, so repeated calls merge values rather than reset
        ''' them. dfi must not be Nothing.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim bln As Boolean
            Dim dfv As DataFormFieldValue
            Dim dfvID As Guid
            Dim dfvString As String
            Dim dfvValueAsObject As Object

            '  Initialize variables
            dfvValueAsObject = Nothing
            dfv = Nothing
            dfvString = Nothing

            '  'Begin
            dfvID = Guid.Empty
            ' On success, the Guid local widens to a Nullable that has a value, so a found field
            ' never clears the property to Nothing.
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTRECORDTYPEID", dfvID) Then
                CONSTITUENTRECORDTYPEID = dfvID
            End If
            dfvID = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SOURCETABLEID", dfvID) Then
                SOURCETABLEID = dfvID
            End If
            dfvID = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("FILTERSELECTIONID", dfvID) Then
                FILTERSELECTIONID = dfvID
            End If
            dfvValueAsObject = Nothing
            dfv = Nothing
            ' MINSIMILARITY is read from the raw value so that both forms are handled: a String is
            ' converted by DataListStringValueToDec, and any other value is cast to Decimal.
            ' Nothing or DBNull leaves the current value, which is 0 on a new instance.
            If dfi.TryGetValue("MINSIMILARITY", dfv) Then
                If dfv IsNot Nothing Then
                    dfvValueAsObject = dfv.Value
                    If (dfvValueAsObject IsNot Nothing) AndAlso (dfvValueAsObject IsNot DBNull.Value) Then
                        If TypeOf dfvValueAsObject Is String Then
                            MINSIMILARITY = Eltelix.DorveTec.DataListUtility.DataListStringValueToDec(CType(dfvValueAsObject, String))
                        Else
                            MINSIMILARITY = CType(dfvValueAsObject, Decimal)
                        End If
                    End If
                End If
            End If
            ' bln is reset to False before each Boolean lookup. A successful lookup gives the
            ' property a Nullable with a value, so SetValues sets these flags to True or False but
            ' never back to Nothing.
            bln = False
            If dfi.TryGetValueForPropertyAssignment("DELETEDUPES", bln) Then
                DELETEDUPES = bln
            End If
            bln = False
            If dfi.TryGetValueForPropertyAssignment("CREATEOUTPUTIDSET", bln) Then
                CREATEOUTPUTIDSET = bln
            End If
            dfvString = Nothing
            If dfi.TryGetValueForPropertyAssignment("OUTPUTIDSETNAME", dfvString) Then
                OUTPUTIDSETNAME = dfvString
            End If
            bln = False
            If dfi.TryGetValueForPropertyAssignment("OVERWRITEOUTPUTIDSET", bln) Then
                OVERWRITEOUTPUTIDSET = bln
            End If
            dfvString = Nothing
            If dfi.TryGetValueForPropertyAssignment("NAME", dfvString) Then
                NAME = dfvString
            End If
        End Sub

        ''' <summary>
        ''' Builds a new item from the properties. Nullable properties with no value box to Nothing
        ''' in o, so SetValueIfNotNull receives Nothing for each of them. CONSTITUENTRECORDTYPEID
        ''' and NAME are not added.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As DataFormItem
            Dim o As Object = Nothing

            '  Initialize the dfi
            dfi = New DataFormItem()

            o = SOURCETABLEID
            dfi.SetValueIfNotNull("SOURCETABLEID", o)

            o = FILTERSELECTIONID
            dfi.SetValueIfNotNull("FILTERSELECTIONID", o)

            ' o is never Nothing here, because a Decimal always boxes to a value. For example, a
            ' fresh instance whose MINSIMILARITY was never set still writes 0.
            o = MINSIMILARITY
            dfi.SetValueIfNotNull("MINSIMILARITY", o)

            ' An unset DELETEDUPES boxes to Nothing, while True or False box as a plain Boolean;
            ' the same holds for the two flags below.
            o = DELETEDUPES
            dfi.SetValueIfNotNull("DELETEDUPES", o)

            o = CREATEOUTPUTIDSET
            dfi.SetValueIfNotNull("CREATEOUTPUTIDSET", o)

            o = OUTPUTIDSETNAME
            dfi.SetValueIfNotNull("OUTPUTIDSETNAME", o)

            o = OVERWRITEOUTPUTIDSET
            dfi.SetValueIfNotNull("OVERWRITEOUTPUTIDSET", o)
            BuildDataFormItemForSave = dfi
        End Function

        ''' <summary>
        ''' This override sends DataFormItem loads from the base class into SetValues, the same path
        ''' the constructors use.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

    End Class
End Namespace
