' Compiled only when the Ssdm symbol is not defined, this code loads and saves data forms for
' adding report snapshots. The static loader class keeps a fixed spec GUID. It asks
' DataFormServices for a load request for that GUID, then has GetFormData turn the request into a
' typed data object. Each data class reads its fields out of a DataFormItem in SetValues and
' writes them into a new DataFormItem in BuildDataFormItemForSave. Both directions use the same
' upper-case field keys, so a key renamed in one method must also be renamed in the other.
#If Not Ssdm Then

#Region " Imports "

Imports System

Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI

#End Region

Namespace AddForms.ReportSnapshot

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ReportSnapshotAddToReportServerForm
        ''' <summary>
        ''' The constructor is private so the class cannot be instantiated; all its useful members
        ''' are Shared.
        ''' </summary>
        Private Sub New()
            MyBase.New
        End Sub
        ''' <summary>
        ''' The fixed spec GUID for this form. SpecId exposes it, and
        ''' ReportSnapshotAddToReportServerFormData.DataFormInstanceID reads it, so changing it
        ''' moves both loading and saving to a different spec.
        ''' </summary>
        Private Shared ReadOnly _specId As New System.Guid("{2DC183A5-40D8-4D03-85C8-C03EDB627C3D}")
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        ''' <summary>
        ''' Builds the request without sending it. A caller can set more request fields first and
        ''' then pass the request to the two-argument LoadData.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As WebAPI.ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function
        ''' <summary>
        ''' This overload only chains CreateLoadRequest into the two-argument LoadData, so it cannot
        ''' supply anything beyond the spec GUID.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As ReportSnapshotAddToReportServerFormData
            Dim request As WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            Return LoadData(provider, request)
        End Function
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As WebAPI.ServiceProxy.DataFormLoadRequest) As ReportSnapshotAddToReportServerFormData
            ' The type argument chooses which data class GetFormData fills. It must match this
            ' loader's return type.
            Return DataFormServices.GetFormData(Of ReportSnapshotAddToReportServerFormData)(provider, request)
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ReportSnapshotAddToReportServerFormData
        Inherits Eltelix.DorveTec.WebAPI.AddFormData
        
        ''' <summary>
        ''' Holds Nothing until a value is assigned or loaded. A Nullable with no value boxes to
        ''' Nothing when it is saved.
        ''' </summary>
        Private _REPORTSPECID As System.Nullable(Of System.Guid)

        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Used when a load reply is already in hand. A Nothing reply, or a reply with no
        ''' DataFormItem, leaves the properties at their defaults.
        ''' </summary>
        Friend Sub New(ByVal reply As WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As WebAPI.ServiceProxy.DataFormLoadRequest)
            MyBase.New
            ' AndAlso short-circuits, so reply.DataFormItem is read only after reply is known not
            ' to be Nothing.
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
            ' Parsing the XML string is left to the base class overload that takes a string.
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Property REPORTSPECID() As System.Nullable(Of System.Guid)
            Get
                Return Me._REPORTSPECID
            End Get
            Set
                Me._REPORTSPECID = value
            End Set
        End Property

        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                ' Ties this data object to the loader class's spec GUID, so a saved item is
                ' matched to the same form it was loaded from.
                Return ReportSnapshotAddToReportServerForm.SpecId
            End Get
        End Property

        #Region " Data Population "

        ''' <summary>
        ''' Create a DataFormItem object from the current instance state of this data class.
        ''' </summary>
        ''' <returns></returns>
        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' Add all of the fields. 
            Return Me.BuildDataFormItemForSave
        End Function

        ''' <summary>
        ''' Sets this data class's state from a DataFormItem object.
        ''' </summary>
        ''' <param name="dfi">The DataFormItem representing the state of this instance.</param>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' A Nothing item leaves every property unchanged instead of clearing it.
            If (dfi Is Nothing) Then
                Return
            End If

            Dim tempObject As System.Object = Nothing
            Dim tempField As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing

            Dim tempValueGuid As System.Guid = System.Guid.Empty

            ' Resets the scratch value before the lookup. REPORTSPECID is assigned only when
            ' TryGetValueForPropertyAssignment returns True, so a missing field keeps the current
            ' value rather than becoming Guid.Empty.
            tempValueGuid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("REPORTSPECID", tempValueGuid) Then
                REPORTSPECID = tempValueGuid
            End If

        End Sub

        ''' <summary>
        ''' Builds a new DataFormItem on every call, so later changes to the returned item do not
        ''' affect this object.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim tempObject As System.Object = Nothing

            ' The Nullable(Of Guid) is boxed into tempObject. With no value it boxes to Nothing,
            ' which is what SetValueIfNotNull is handed in that case.
            tempObject = Me.REPORTSPECID
            dfi.SetValueIfNotNull("REPORTSPECID", tempObject)

            Return dfi
        End Function

        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' Sends base-class population requests through the same SetValues used by the
            ' constructors, so all of them read the fields the same way.
            Me.SetValues(dataFormItem)
        End Sub

        #End Region

    End Class

    ''' <summary>
    ''' Holds the history ID, name and description strings. Its DataFormInstanceID reads
    ''' ReportSnapshotAddForm.SpecId, not the GUID of the loader class above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ReportSnapshotAddFormData
        Inherits Eltelix.DorveTec.WebAPI.AddFormData
        
        Private _HISTORYID As String
        
        Private _NAME As String
        
        Private _DESCRIPTION As String

        Public Sub New()
            MyBase.New
        End Sub
        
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

        Public Property HISTORYID() As String
            Get
                Return Me._HISTORYID
            End Get
            Set
                Me._HISTORYID = value
            End Set
        End Property
        
        Public Property NAME() As String
            Get
                Return Me._NAME
            End Get
            Set
                Me._NAME = value
            End Set
        End Property
        
        Public Property DESCRIPTION() As String
            Get
                Return Me._DESCRIPTION
            End Get
            Set
                Me._DESCRIPTION = value
            End Set
        End Property

        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return ReportSnapshotAddForm.SpecId
            End Get
        End Property

        #Region " Data Population "

        ''' <summary>
        ''' Create a DataFormItem object from the current instance state of this data class.
        ''' </summary>
        ''' <returns></returns>
        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' Add all of the fields. 
            Return Me.BuildDataFormItemForSave
        End Function

        ''' <summary>
        ''' Sets this data class's state from a DataFormItem object.
        ''' </summary>
        ''' <param name="dfi">The DataFormItem representing the state of this instance.</param>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' Same Nothing guard as the other data class: all three properties keep their values.
            If (dfi Is Nothing) Then
                Return
            End If
            
            Dim tempObject As System.Object = Nothing
            Dim tempField As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
             
            Dim tempValueString As System.String = Nothing
            Dim tempValueDateTime As System.Nullable(Of System.DateTime) = Nothing
             
            ' Each string scratch value is reset to Nothing before its lookup. If a lookup fails,
            ' the property keeps its old value instead of taking the previous field's string.
            tempValueString = Nothing
            If dfi.TryGetValueForPropertyAssignment("HISTORYID", tempValueString) Then
                HISTORYID = tempValueString
            End If
             
            tempValueString = Nothing
            If dfi.TryGetValueForPropertyAssignment("NAME", tempValueString) Then
                NAME = tempValueString
            End If
             
            tempValueString = Nothing
            If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", tempValueString) Then
                DESCRIPTION = tempValueString
            End If
            
        End Sub

        ''' <summary>
        ''' Writes HISTORYID, NAME and DESCRIPTION in that order. A string property that is Nothing
        ''' reaches SetValueIfNotNull as Nothing.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim tempObject As System.Object = Nothing
            
            tempObject = Me.HISTORYID
            dfi.SetValueIfNotNull("HISTORYID", tempObject)
            
            tempObject = Me.NAME
            dfi.SetValueIfNotNull("NAME", tempObject)
            
            tempObject = Me.DESCRIPTION
            dfi.SetValueIfNotNull("DESCRIPTION", tempObject)
            
            Return dfi
        End Function

        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' Routes base-class population through SetValues, as the other data class does.
            Me.SetValues(dataFormItem)
        End Sub

        #End Region

    End Class

End Namespace

#End If
