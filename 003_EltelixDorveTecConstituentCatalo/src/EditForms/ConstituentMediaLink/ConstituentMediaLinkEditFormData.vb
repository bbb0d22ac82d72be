' Holds the fields of a constituent media link record and converts them to and from the
' DataFormItem field bag that the web API exchanges. The reply-based constructor, the DataFormItem
' constructor and the SetValuesFromDataFormItem override all pass the item to SetValues, which
' copies each field it finds and leaves the other properties as they were. Saving goes through
' ToDataFormItem, which builds a new item from the current properties. CONTEXTTYPE is read on load
' but not written on save, so it travels only from server to client.
Option Strict On
Option Explicit On

Imports System
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.ConstituentMediaLink
    ''' <summary>
    ''' Strongly typed DataForm form data class for the ConstituentMediaLinkEditForm DataForm
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentMediaLinkEditFormData
        Inherits Eltelix.DorveTec.WebAPI.EditFormData
        '  Property fields
        Private _CONTEXTTYPE As Nullable(Of Integer)
        ''' <summary>
        ''' Reference and Nullable fields start as Nothing, so a new instance has no value for any
        ''' of them until one is loaded or set.
        ''' </summary>
        Private _TITLE As String
        Private _DATEENTERED As Nullable(Of DateTime)
        Private _MEDIAURL As String
        Private _AUTHORID As Nullable(Of Guid)
        Private _MEDIALINKTYPECODEID As Nullable(Of Guid)

        ''' <summary>
        ''' Creates a new uninitialized instance of ConstituentMediaLinkEditFormData. 
        ''' </summary>
        ''' <remarks>This constructor is used when creating new records.</remarks>
        Public Sub New()
            MyBase.New(Nothing)
        End Sub

        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            ' request is used before any check, so it must not be Nothing; if reply or its
            ' DataFormItem is missing, every property keeps its default.
            MyBase.New(request.RecordID)
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub

        ''' <summary>
        ''' Creates a new instance of ConstituentMediaLinkEditFormData from the given DataFormItem.
        ''' </summary>
        ''' <remarks>This constructor is used by BBMetal when creating a form data class instance
        ''' at run time.</remarks>
        Public Sub New(ByVal dfi As DataFormItem)
            ' A Nothing item gives an instance with default properties instead of failing inside
            ' SetValues, which uses dfi without checking it.
            If dfi IsNot Nothing Then
                Me.SetValues(dfi)
            End If
        End Sub

        ''' <summary>
        ''' Creates a new instance of ConstituentMediaLinkEditFormData from the given serialized DataFormItem.
        ''' </summary>
        ''' <remarks>This constructor is used by BBMetal when creating a form data 
        ''' class instance at run time.</remarks>
        Public Sub New(ByVal dataFormItemXml As String)
            ' A String argument resolves to the SetValuesFromDataFormItem overload inherited from
            ' EditFormData, not to the DataFormItem override defined in this class.
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Property CONTEXTTYPE() As Nullable(Of Integer)
            Get
                Return _CONTEXTTYPE
            End Get
            Set(ByVal value As Nullable(Of Integer))
                _CONTEXTTYPE = value
            End Set
        End Property

        Public Property TITLE() As String
            Get
                Return _TITLE
            End Get
            Set(ByVal value As String)
                _TITLE = value
            End Set
        End Property

        Public Property DATEENTERED() As Nullable(Of DateTime)
            Get
                Return _DATEENTERED
            End Get
            Set(ByVal value As Nullable(Of DateTime))
                _DATEENTERED = value
            End Set
        End Property

        Public Property MEDIAURL() As String
            Get
                Return _MEDIAURL
            End Get
            Set(ByVal value As String)
                _MEDIAURL = value
            End Set
        End Property

        Public Property AUTHORID() As Nullable(Of Guid)
            Get
                Return _AUTHORID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _AUTHORID = value
            End Set
        End Property

        Public Property MEDIALINKTYPECODEID() As Nullable(Of Guid)
            Get
                Return _MEDIALINKTYPECODEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _MEDIALINKTYPECODEID = value
            End Set
        End Property

        ''' <summary>
        ''' Returns the Id of the data form used to generate this class.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return ConstituentMediaLinkEditForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' The public save entry point delegates to BuildDataFormItemForSave, so the list of fields
        ''' that are written is kept in one place.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' Copies each field found in dfi into its property. A field that is absent, or whose
        ''' lookup fails, leaves the property unchanged, so calling this on an existing instance
        ''' merges values rather than replacing them. dfi must not be Nothing.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim dt As Nullable(Of DateTime)
            Dim dfv As DataFormFieldValue
            Dim dfvID As Guid
            Dim dfvString As String
            Dim dfvValueAsObject As Object

            '  Initialize variables
            dfvValueAsObject = Nothing
            dfv = Nothing
            dfvString = Nothing
            dfvValueAsObject = Nothing
            dfv = Nothing

            '  'Begin
            If dfi.TryGetValue("CONTEXTTYPE", dfv) Then
                If dfv IsNot Nothing Then
                    dfvValueAsObject = dfv.Value
                    If (dfvValueAsObject IsNot Nothing) AndAlso (dfvValueAsObject IsNot DBNull.Value) Then
                        If TypeOf dfvValueAsObject Is String Then
                            CONTEXTTYPE = Eltelix.DorveTec.DataListUtility.DataListStringValueToInt(CType(dfvValueAsObject, String))
                        Else
                            CONTEXTTYPE = CType(dfvValueAsObject, Nullable(Of Integer))
                        End If
                    End If
                End If
            End If
            dfvString = Nothing
            ' Each ByRef local is reset before its lookup so that it starts from a known value
            ' rather than the value left by the previous field.
            If dfi.TryGetValueForPropertyAssignment("TITLE", dfvString) Then
                TITLE = dfvString
            End If
            dt = Nothing
            If dfi.TryGetValueForPropertyAssignment("DATEENTERED", dt) Then
                DATEENTERED = dt
            End If
            dfvString = Nothing
            If dfi.TryGetValueForPropertyAssignment("MEDIAURL", dfvString) Then
                MEDIAURL = dfvString
            End If
            dfvID = Guid.Empty
            ' On success, the Guid local is widened to a Nullable that has a value, so a field
            ' found here never sets AUTHORID back to Nothing.
            If dfi.TryGetValueForPropertyAssignment("AUTHORID", dfvID) Then
                AUTHORID = dfvID
            End If
            dfvID = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("MEDIALINKTYPECODEID", dfvID) Then
                MEDIALINKTYPECODEID = dfvID
            End If
        End Sub

        ''' <summary>
        ''' Builds a fresh item from the current properties, leaving out CONTEXTTYPE. Each value is
        ''' first boxed into o, and a Nullable with no value boxes to Nothing, which is what
        ''' SetValueIfNotNull receives for an unset field.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As DataFormItem
            Dim o As Object = Nothing

            '  Initialize the dfi
            dfi = New DataFormItem()

            o = TITLE
            dfi.SetValueIfNotNull("TITLE", o)

            o = DATEENTERED
            ' For example, if DATEENTERED is unset, o is Nothing; if it holds a date, o is a boxed
            ' DateTime rather than a boxed Nullable.
            dfi.SetValueIfNotNull("DATEENTERED", o)

            o = MEDIAURL
            dfi.SetValueIfNotNull("MEDIAURL", o)

            o = AUTHORID
            dfi.SetValueIfNotNull("AUTHORID", o)

            o = MEDIALINKTYPECODEID
            dfi.SetValueIfNotNull("MEDIALINKTYPECODEID", o)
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
