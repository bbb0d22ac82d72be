' Holds the values of the constituent merge preprocess edit form and converts them to and from a
' DataFormItem, which is the field-name keyed item used for loading and saving. The reply and
' DataFormItem constructors and the SetValuesFromDataFormItem override pass the item to SetValues.
' SetValues copies each field it finds into the matching property. ToDataFormItem goes the other
' way and builds a fresh item in BuildDataFormItemForSave. Nullable properties stay Nothing until
' a loaded item or a caller sets them. CONSTITUENTRECORDTYPEID and NAME are filled on load but are
' not written into the saved item.
#If Not AOType Then
Imports System
Imports Eltelix.DorveTec.WebAPI
#End If

Namespace EditForms.ConstituentMergeProcess
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentMergePreprocessEditForm2Data
        Inherits EditFormData

        ''' <summary>
        ''' Nullable so that a missing value on load stays Nothing instead of becoming a Guid.
        ''' SetValues fills it, but BuildDataFormItemForSave does not copy it out.
        ''' </summary>
        Private _CONSTITUENTRECORDTYPEID As Nullable(Of Guid)
        Public Property CONSTITUENTRECORDTYPEID() As Nullable(Of Guid)
            Get
                Return _CONSTITUENTRECORDTYPEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _CONSTITUENTRECORDTYPEID = value
            End Set
        End Property

        ''' <summary>
        ''' NAME is also read by SetValues but left out of BuildDataFormItemForSave, so changes to
        ''' it are not part of the item produced for saving.
        ''' </summary>
        Private _NAME As String
        Public Property NAME() As String
            Get
                Return _NAME
            End Get
            Set(ByVal value As String)
                _NAME = value
            End Set
        End Property

        Private _SOURCETABLEID As Nullable(Of Guid)
        Public Property SOURCETABLEID() As Nullable(Of Guid)
            Get
                Return _SOURCETABLEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _SOURCETABLEID = value
            End Set
        End Property

        Private _FILTERSELECTIONID As Nullable(Of Guid)
        Public Property FILTERSELECTIONID() As Nullable(Of Guid)
            Get
                Return _FILTERSELECTIONID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _FILTERSELECTIONID = value
            End Set
        End Property

        ''' <summary>
        ''' MINSIMILARITY is a plain Decimal, not Nullable. An absent or null value on load leaves
        ''' it at 0, and the save path always hands SetValueIfNotNull a boxed number rather than
        ''' Nothing.
        ''' </summary>
        Private _MINSIMILARITY As Decimal
        Public Property MINSIMILARITY() As Decimal
            Get
                Return _MINSIMILARITY
            End Get
            Set(ByVal value As Decimal)
                _MINSIMILARITY = value
            End Set
        End Property

        ''' <summary>
        ''' Like the other Nullable(Of Boolean) flags, DELETEDUPES uses Nothing as a third state
        ''' meaning no value has been loaded or set.
        ''' </summary>
        Private _DELETEDUPES As Nullable(Of Boolean)
        Public Property DELETEDUPES() As Nullable(Of Boolean)
            Get
                Return _DELETEDUPES
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _DELETEDUPES = value
            End Set
        End Property

        Private _CONSTITUENTINACTIVITYREASONCODEID As Nullable(Of Guid)
        Public Property CONSTITUENTINACTIVITYREASONCODEID() As Nullable(Of Guid)
            Get
                Return _CONSTITUENTINACTIVITYREASONCODEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _CONSTITUENTINACTIVITYREASONCODEID = value
            End Set
        End Property

        Private _CONSTITUENTINACTIVITYDETAILS As String
        Public Property CONSTITUENTINACTIVITYDETAILS() As String
            Get
                Return _CONSTITUENTINACTIVITYDETAILS
            End Get
            Set(ByVal value As String)
                _CONSTITUENTINACTIVITYDETAILS = value
            End Set
        End Property

        Private _CREATEOUTPUTIDSET As Nullable(Of Boolean)
        Public Property CREATEOUTPUTIDSET() As Nullable(Of Boolean)
            Get
                Return _CREATEOUTPUTIDSET
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _CREATEOUTPUTIDSET = value
            End Set
        End Property

        Private _OUTPUTIDSETNAME As String
        Public Property OUTPUTIDSETNAME() As String
            Get
                Return _OUTPUTIDSETNAME
            End Get
            Set(ByVal value As String)
                _OUTPUTIDSETNAME = value
            End Set
        End Property

        Private _OVERWRITEOUTPUTIDSET As Nullable(Of Boolean)
        Public Property OVERWRITEOUTPUTIDSET() As Nullable(Of Boolean)
            Get
                Return _OVERWRITEOUTPUTIDSET
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _OVERWRITEOUTPUTIDSET = value
            End Set
        End Property

        ''' <summary>
        ''' Public constructor for GENERIC people building reports on the Data Class 
        ''' </summary>
        Public Sub New()
            ' Passes Nothing to the base constructor in the slot that the reply constructor fills
            ' with request.RecordID.
            MyBase.New(Nothing)
        End Sub

        ''' <summary>
        ''' Creates the data from the reply of a form data load
        ''' </summary>
        Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
            ' request is dereferenced here, so it must not be Nothing. reply may be Nothing, and
            ' then every property keeps its default: Nothing, or 0 for MINSIMILARITY.
            MyBase.New(request.RecordID)
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then SetValues(reply.DataFormItem)
        End Sub

        ''' <summary>
        ''' Creates the data from a DataFormItem
        ''' </summary>
        Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' There is no MyBase.New call, so VB runs the base's parameterless constructor
            ' implicitly. A Nothing item skips SetValues and leaves all properties at their
            ' defaults.
            If dfi IsNot Nothing Then SetValues(dfi)
        End Sub

        ''' <summary>
        ''' Creates the data from the XML of a DataFormItem
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            ' Sends the raw XML to the inherited string overload of SetValuesFromDataFormItem, not
            ' to the DataFormItem override declared at the end of this class.
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        ''' <summary>
        ''' Returns the DataFormInstanceID for this data
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                ' Returns the shared spec id exposed by ConstituentMergePreprocessEditForm2 rather
                ' than a per-instance value, so every instance reports the same id.
                Return ConstituentMergePreprocessEditForm2.SpecId
            End Get
        End Property

        ''' <summary>
        ''' Returns a DataFormItem from this data.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' A new DataFormItem is built on each call, so property changes made afterwards do not
            ' alter an item already returned.
            Return BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' Intended to be used just with the DataFormLoadReply in the client/server call model for the ConstituentMergePreprocessEditForm2's form data load
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' dfi must not be Nothing because it is dereferenced at once. Each property is
            ' assigned only when its lookup succeeds, so a field missing from dfi leaves that
            ' property as it was. Calling this on an already filled object therefore merges values
            ' rather than replacing them all.
            Dim val As Object = Nothing
            Dim dffv As XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim stringVal As String = Nothing
            Dim guidVal As Guid = Guid.Empty

            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTRECORDTYPEID", guidVal) Then
                CONSTITUENTRECORDTYPEID = guidVal
            End If

            stringVal = Nothing
            If dfi.TryGetValueForPropertyAssignment("NAME", stringVal) Then
                NAME = stringVal
            End If

            ' guidVal is shared across the Guid fields and reset to Guid.Empty before each lookup,
            ' so the ByRef argument never starts with the previous field's Guid.
            guidVal = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SOURCETABLEID", guidVal) Then
                SOURCETABLEID = guidVal
            End If

            guidVal = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("FILTERSELECTIONID", guidVal) Then
                FILTERSELECTIONID = guidVal
            End If

            val = Nothing
            dffv = Nothing
            ' MINSIMILARITY is fetched with TryGetValue and converted by hand. A string goes
            ' through DataListUtility.DataListStringValueToDec, and any other value goes through
            ' CType, which throws if it cannot become a Decimal. Nothing or DBNull leaves the
            ' property unchanged.
            If dfi.TryGetValue("MINSIMILARITY", dffv) Then
                If dffv IsNot Nothing Then
                    val = dffv.Value
                    If val IsNot Nothing AndAlso val IsNot DBNull.Value Then
                        If TypeOf val Is String Then
                            MINSIMILARITY = DataListUtility.DataListStringValueToDec(CType(val, String))
                        Else
                            MINSIMILARITY = CType(val, Decimal)
                        End If
                    End If
                End If
            End If

            ' boolVal serves DELETEDUPES, CREATEOUTPUTIDSET and OVERWRITEOUTPUTIDSET and is reset
            ' to False before each reuse. A successful read sets the Nullable property to True or
            ' False, never back to Nothing.
            Dim boolVal As Boolean = False
            If dfi.TryGetValueForPropertyAssignment("DELETEDUPES", boolVal) Then
                DELETEDUPES = boolVal
            End If

            guidVal = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTINACTIVITYREASONCODEID", guidVal) Then
                CONSTITUENTINACTIVITYREASONCODEID = guidVal
            End If

            stringVal = Nothing
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTINACTIVITYDETAILS", stringVal) Then
                CONSTITUENTINACTIVITYDETAILS = stringVal
            End If

            boolVal = False
            If dfi.TryGetValueForPropertyAssignment("CREATEOUTPUTIDSET", boolVal) Then
                CREATEOUTPUTIDSET = boolVal
            End If

            stringVal = Nothing
            If dfi.TryGetValueForPropertyAssignment("OUTPUTIDSETNAME", stringVal) Then
                OUTPUTIDSETNAME = stringVal
            End If

            boolVal = False
            If dfi.TryGetValueForPropertyAssignment("OVERWRITEOUTPUTIDSET", boolVal) Then
                OVERWRITEOUTPUTIDSET = boolVal
            End If
        End Sub

        ''' <summary>
        ''' Used to populate a DataFormItem from the form data
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()

            Dim val As Object = Nothing
            ' Assigning a Nullable(Of Guid) that has no value to Object boxes it as Nothing. An
            ' unset SOURCETABLEID therefore reaches SetValueIfNotNull as Nothing, while a set one
            ' arrives as a boxed Guid.
            val = SOURCETABLEID
            dfi.SetValueIfNotNull("SOURCETABLEID", val)

            val = FILTERSELECTIONID
            dfi.SetValueIfNotNull("FILTERSELECTIONID", val)

            ' MINSIMILARITY always boxes to a Decimal, for example 0 when no load supplied it, so
            ' val is never Nothing on this call.
            val = MINSIMILARITY
            dfi.SetValueIfNotNull("MINSIMILARITY", val)

            val = DELETEDUPES
            dfi.SetValueIfNotNull("DELETEDUPES", val)

            val = CONSTITUENTINACTIVITYREASONCODEID
            dfi.SetValueIfNotNull("CONSTITUENTINACTIVITYREASONCODEID", val)

            ' For the string fields, Nothing reaches the call as Nothing, while an empty string is
            ' a real, non-Nothing value.
            val = CONSTITUENTINACTIVITYDETAILS
            dfi.SetValueIfNotNull("CONSTITUENTINACTIVITYDETAILS", val)

            val = CREATEOUTPUTIDSET
            dfi.SetValueIfNotNull("CREATEOUTPUTIDSET", val)

            val = OUTPUTIDSETNAME
            dfi.SetValueIfNotNull("OUTPUTIDSETNAME", val)

            val = OVERWRITEOUTPUTIDSET
            dfi.SetValueIfNotNull("OVERWRITEOUTPUTIDSET", val)

            Return dfi
        End Function

        ''' <summary>
        ''' Sets this data's values from a DataFormItem.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As XmlTypes.DataForms.DataFormItem)
            ' Forwards to SetValues, giving the same merge-on-success behaviour as the
            ' constructors.
            Me.SetValues(dataFormItem)
        End Sub
    End Class
End Namespace
