Option Strict On
Option Explicit On

Imports System
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentMergeConfiguration
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.ConstituentMergeConfiguration
    ''' <summary>
    ''' Strongly typed DataForm form data class for the ConstituentMergeConfigurationEditForm DataForm
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentMergeConfigurationEditFormData
        Inherits Eltelix.DorveTec.WebAPI.EditFormData
        '  Property fields
        Private _MERGETASKS As Nullable(Of Guid)
        Private _NAME As String
        Private _DESCRIPTION As String
        Private _CONFIGURATION As String

        ''' <summary>
        ''' Creates a new uninitialized instance of ConstituentMergeConfigurationEditFormData. 
        ''' </summary>
        ''' <remarks>This constructor is used when creating new records.</remarks>
        Public Sub New()
            MyBase.New(Nothing)
        End Sub

        ''' <summary>
        ''' Used after a server load. The record ID is taken from the request, so the request must
        ''' not be Nothing. A Nothing reply or reply item leaves every field unset.
        ''' </summary>
        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            MyBase.New(request.RecordID)
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub

        ''' <summary>
        ''' Creates a new instance of ConstituentMergeConfigurationEditFormData from the given DataFormItem.
        ''' </summary>
        ''' <remarks>This constructor is used by BBMetal when creating a form data class instance
        ''' at run time.</remarks>
        Public Sub New(ByVal dfi As DataFormItem)
            ' A Nothing item gives an instance with every field unset rather than an exception.
            If dfi IsNot Nothing Then
                Me.SetValues(dfi)
            End If
        End Sub

        ''' <summary>
        ''' Creates a new instance of ConstituentMergeConfigurationEditFormData from the given serialized DataFormItem.
        ''' </summary>
        ''' <remarks>This constructor is used by BBMetal when creating a form data 
        ''' class instance at run time.</remarks>
        Public Sub New(ByVal dataFormItemXml As String)
            ' The string overload of SetValuesFromDataFormItem is not defined in this class. Only
            ' the DataFormItem overload is overridden below.
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Property MERGETASKS() As Nullable(Of Guid)
            Get
                Return _MERGETASKS
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _MERGETASKS = value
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

        Public Property DESCRIPTION() As String
            Get
                Return _DESCRIPTION
            End Get
            Set(ByVal value As String)
                _DESCRIPTION = value
            End Set
        End Property

        Public Property CONFIGURATION() As String
            Get
                Return _CONFIGURATION
            End Get
            Set(ByVal value As String)
                _CONFIGURATION = value
            End Set
        End Property

        ''' <summary>
        ''' Returns the Id of the data form used to generate this class.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                ' Returns the spec ID held by ConstituentMergeConfigurationEditForm, so this data
                ' class and that form always name the same server form.
                Return ConstituentMergeConfigurationEditForm.SpecId
            End Get
        End Property

        Public Overrides Function ToDataFormItem() As DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' Each property is assigned only when its read succeeds. A field missing from the item
        ''' leaves the property at its earlier value. After a successful read, MERGETASKS holds a
        ''' Guid and is never Nothing.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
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
            If dfi.TryGetValueForPropertyAssignment("MERGETASKS", dfvID) Then
                MERGETASKS = dfvID
            End If
            dfvString = Nothing
            If dfi.TryGetValueForPropertyAssignment("NAME", dfvString) Then
                NAME = dfvString
            End If
            dfvString = Nothing
            If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", dfvString) Then
                DESCRIPTION = dfvString
            End If
            dfvString = Nothing
            If dfi.TryGetValueForPropertyAssignment("CONFIGURATION", dfvString) Then
                CONFIGURATION = dfvString
            End If
        End Sub

        ''' <summary>
        ''' All four properties are written. An unset MERGETASKS or a Nothing string boxes to
        ''' Nothing when assigned to o.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As DataFormItem
            Dim o As Object = Nothing

            '  Initialize the dfi
            dfi = New DataFormItem()

            o = MERGETASKS
            dfi.SetValueIfNotNull("MERGETASKS", o)

            o = NAME
            dfi.SetValueIfNotNull("NAME", o)

            o = DESCRIPTION
            dfi.SetValueIfNotNull("DESCRIPTION", o)

            o = CONFIGURATION
            dfi.SetValueIfNotNull("CONFIGURATION", o)
            BuildDataFormItemForSave = dfi
        End Function

        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

    End Class
End Namespace
