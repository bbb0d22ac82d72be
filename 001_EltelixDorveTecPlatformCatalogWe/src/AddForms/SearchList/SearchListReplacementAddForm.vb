' Compiled only when Ssdm is not defined, this code loads and saves a data form that pairs a
' search list with its replacement. The loader class builds a request for its fixed spec GUID
' through DataFormServices and has GetFormData return a SearchListReplacementAddFormData. The data
' class holds two nullable GUIDs. It fills them from a DataFormItem in SetValues and writes them
' back under the same keys in BuildDataFormItemForSave.
#If Not Ssdm Then

#Region " Imports "

Imports System

Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI

#End Region

Namespace AddForms.SearchList

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class SearchListReplacementAddForm
        ''' <summary>
        ''' The spec GUID that SpecId returns. SearchListReplacementAddFormData.DataFormInstanceID
        ''' also reads it.
        ''' </summary>
        Private Shared ReadOnly _specId As New System.Guid("{B68A1E94-13DC-401A-A579-AB47658EB92C}")
        Private Sub New()
            MyBase.New
        End Sub
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        ''' <summary>
        ''' Returns the request unsent, so a caller can change it before calling the two-argument
        ''' LoadData.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As WebAPI.ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As SearchListReplacementAddFormData
            Dim request As WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            Return LoadData(provider, request)
        End Function
        ''' <summary>
        ''' The type argument passed to GetFormData decides which data class is built from the
        ''' reply.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As WebAPI.ServiceProxy.DataFormLoadRequest) As SearchListReplacementAddFormData
            Return DataFormServices.GetFormData(Of SearchListReplacementAddFormData)(provider, request)
        End Function
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class SearchListReplacementAddFormData
        Inherits Eltelix.DorveTec.WebAPI.AddFormData
        
        ''' <summary>
        ''' Both GUID fields stay Nothing until they are set or loaded. They are read and written
        ''' independently of each other.
        ''' </summary>
        Private _SEARCHLISTID As System.Nullable(Of System.Guid)
        
        Private _REPLACEMENTSEARCHLISTID As System.Nullable(Of System.Guid)

        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' A missing reply, or a reply with no DataFormItem, leaves both GUIDs as Nothing.
        ''' </summary>
        Friend Sub New(ByVal reply As WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As WebAPI.ServiceProxy.DataFormLoadRequest)
            MyBase.New
            If ((Not (reply) Is Nothing)  _
                        AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub

        Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            MyBase.New
            Me.SetValues(dfi)
        End Sub

        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Property SEARCHLISTID() As System.Nullable(Of System.Guid)
            Get
                Return Me._SEARCHLISTID
            End Get
            Set
                Me._SEARCHLISTID = value
            End Set
        End Property
        
        Public Property REPLACEMENTSEARCHLISTID() As System.Nullable(Of System.Guid)
            Get
                Return Me._REPLACEMENTSEARCHLISTID
            End Get
            Set
                Me._REPLACEMENTSEARCHLISTID = value
            End Set
        End Property

        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                ' Ties the data object to SearchListReplacementAddForm's spec so that a save goes
                ' to the same form that was loaded.
                Return SearchListReplacementAddForm.SpecId
            End Get
        End Property

        #Region " Data Population "

        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' Add all of the fields. 
            Return Me.BuildDataFormItemForSave
        End Function
        
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' A Nothing item leaves both properties unchanged.
            If (dfi Is Nothing) Then
                Return
            End If
            
            Dim tempObject As System.Object = Nothing
            Dim tempField As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            
            Dim tempValueGuid As System.Guid = System.Guid.Empty
            
            ' The scratch GUID is reset to Guid.Empty before each lookup. A property is assigned
            ' only on a successful lookup, so a missing field keeps the current value.
            tempValueGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SEARCHLISTID", tempValueGuid) Then
                SEARCHLISTID = tempValueGuid
            End If
            
            ' This lookup is separate from the one above, so the item can hold either GUID without
            ' the other.
            tempValueGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("REPLACEMENTSEARCHLISTID", tempValueGuid) Then
                REPLACEMENTSEARCHLISTID = tempValueGuid
            End If
            
        End Sub

        ''' <summary>
        ''' SEARCHLISTID is written before REPLACEMENTSEARCHLISTID. A GUID with no value boxes to
        ''' Nothing before it reaches SetValueIfNotNull.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim tempObject As System.Object = Nothing
            
            tempObject = Me.SEARCHLISTID
            dfi.SetValueIfNotNull("SEARCHLISTID", tempObject)
            
            tempObject = Me.REPLACEMENTSEARCHLISTID
            dfi.SetValueIfNotNull("REPLACEMENTSEARCHLISTID", tempObject)
            
            Return dfi
        End Function

        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

        #End Region

    End Class

End Namespace

#End If
