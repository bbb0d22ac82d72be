#If Not SILVERLIGHT Then
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
#End If
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.Utilities
Imports Eltelix.DorveTec.XmlTypes.DataForms


Namespace AddForms.MatchingGiftCondition

''' <summary>
''' Code generated data class for form 'Matching gift condition'. DO NOT EDIT THIS CODE
''' if you wish to make modifications to this class, make changes to a separate
''' class file in this project.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class MatchingGiftConditionAddFormData
    Inherits AddFormData

    Public Sub New()
        MyBase.New()
    End Sub

#If Not SILVERLIGHT Then
    Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
        MyBase.New()

        If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then SetValues(reply.DataFormItem)
    End Sub
#End If

    Public Sub New(ByVal dfi As DataFormItem)
        MyBase.New()
        SetValues(dfi)
    End Sub

    ''' <summary>
    ''' Create a data class object from a serialized data class object.
    ''' </summary>
    ''' <param name="dataFormItemXml">Serialized data class object</param>
    Public Sub New(ByVal dataFormItemXml As String)
        MyBase.New()
        SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary>
    ''' Gets or sets the value for the 'MATCHINGGIFTCONDITIONTYPECODEID' field in this data class object.
    ''' </summary>
    Public Property [MATCHINGGIFTCONDITIONTYPECODEID]() As Guid?

    ''' <summary>
    ''' Gets or sets the value for the 'MATCHINGFACTOR' field in this data class object.
    ''' </summary>
    Public Property [MATCHINGFACTOR]() As Decimal = CType("0", Decimal)

    ''' <summary>
    ''' Gets or sets the value for the 'MINMATCHPERGIFT' field in this data class object.
    ''' </summary>
    Public Property [MINMATCHPERGIFT]() As Decimal? = CType("0", Decimal)

    ''' <summary>
    ''' Gets or sets the value for the 'MAXMATCHPERGIFT' field in this data class object.
    ''' </summary>
    Public Property [MAXMATCHPERGIFT]() As Decimal? = CType("0", Decimal)

    ''' <summary>
    ''' Gets or sets the value for the 'MAXMATCHANNUAL' field in this data class object.
    ''' </summary>
    Public Property [MAXMATCHANNUAL]() As Decimal? = CType("0", Decimal)

    ''' <summary>
    ''' Gets or sets the value for the 'MAXMATCHTOTAL' field in this data class object.
    ''' </summary>
    Public Property [MAXMATCHTOTAL]() As Decimal? = CType("0", Decimal)

    ''' <summary>
    ''' Gets or sets the value for the 'NOTES' field in this data class object.
    ''' </summary>
    Public Property [NOTES]() As String

    ''' <summary>
    ''' Gets or sets the value for the 'RELATIONSHIPS' field items.
    ''' </summary>
    Public RELATIONSHIPS() As RELATIONSHIPS_DATAITEM

    ''' <summary>
    ''' Returns the Data Form Instance Id for form 'Matching gift condition'.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID As Guid
        Get
            Return MatchingGiftConditionAddForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' Converts this data class object into a dataform item object.
    ''' </summary>
    Public Overrides Function ToDataFormItem() As DataFormItem
        Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Sets the values for this data class object from a dataform item object.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
        If dfi Is Nothing Then Exit Sub

        Dim dfv As Object = Nothing
        Dim dfFV As DataFormFieldValue = Nothing
        Dim dfsv As String = Nothing

#Region " 'MATCHINGGIFTCONDITIONTYPECODEID' to 'MATCHINGGIFTCONDITIONTYPECODEID' "
        Dim MATCHINGGIFTCONDITIONTYPECODEIDGuid As Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("MATCHINGGIFTCONDITIONTYPECODEID", MATCHINGGIFTCONDITIONTYPECODEIDGuid) Then
            Me.MATCHINGGIFTCONDITIONTYPECODEID = MATCHINGGIFTCONDITIONTYPECODEIDGuid
        End If
#End Region

#Region " 'MATCHINGFACTOR' to 'MATCHINGFACTOR' "
        dfv = Nothing
        dfFV = Nothing
        If dfi.TryGetValue("MATCHINGFACTOR", dfFV) Then
            If dfFV IsNot Nothing Then
                dfv = dfFV.Value
                If dfv IsNot Nothing AndAlso dfv IsNot DBNull.Value Then
                    If TypeOf dfv Is String Then
                        Me.MATCHINGFACTOR = DataListUtility.DataListStringValueToDec(CType(dfv, String))
                    Else
                        Me.MATCHINGFACTOR = CType(dfv, Decimal)
                    End If
                End If
            End If
        End If
#End Region

#Region " 'MINMATCHPERGIFT' to 'MINMATCHPERGIFT' "
        dfv = Nothing
        dfFV = Nothing
        If dfi.TryGetValue("MINMATCHPERGIFT", dfFV) Then
            If dfFV IsNot Nothing Then
                dfv = dfFV.Value
                If dfv IsNot Nothing AndAlso dfv IsNot DBNull.Value Then
                    If TypeOf dfv Is String Then
                        Me.MINMATCHPERGIFT = DataListUtility.DataListStringValueToDec(CType(dfv, String))
                    Else
                        Me.MINMATCHPERGIFT = CType(dfv, Decimal?)
                    End If
                End If
            End If
        End If
#End Region

#Region " 'MAXMATCHPERGIFT' to 'MAXMATCHPERGIFT' "
        dfv = Nothing
        dfFV = Nothing
        If dfi.TryGetValue("MAXMATCHPERGIFT", dfFV) Then
            If dfFV IsNot Nothing Then
                dfv = dfFV.Value
                If dfv IsNot Nothing AndAlso dfv IsNot DBNull.Value Then
                    If TypeOf dfv Is String Then
                        Me.MAXMATCHPERGIFT = DataListUtility.DataListStringValueToDec(CType(dfv, String))
                    Else
                        Me.MAXMATCHPERGIFT = CType(dfv, Decimal?)
                    End If
                End If
            End If
        End If
#End Region

#Region " 'MAXMATCHANNUAL' to 'MAXMATCHANNUAL' "
        dfv = Nothing
        dfFV = Nothing
        If dfi.TryGetValue("MAXMATCHANNUAL", dfFV) Then
            If dfFV IsNot Nothing Then
                dfv = dfFV.Value
                If dfv IsNot Nothing AndAlso dfv IsNot DBNull.Value Then
                    If TypeOf dfv Is String Then
                        Me.MAXMATCHANNUAL = DataListUtility.DataListStringValueToDec(CType(dfv, String))
                    Else
                        Me.MAXMATCHANNUAL = CType(dfv, Decimal?)
                    End If
                End If
            End If
        End If
#End Region

#Region " 'MAXMATCHTOTAL' to 'MAXMATCHTOTAL' "
        dfv = Nothing
        dfFV = Nothing
        If dfi.TryGetValue("MAXMATCHTOTAL", dfFV) Then
            If dfFV IsNot Nothing Then
                dfv = dfFV.Value
                If dfv IsNot Nothing AndAlso dfv IsNot DBNull.Value Then
                    If TypeOf dfv Is String Then
                        Me.MAXMATCHTOTAL = DataListUtility.DataListStringValueToDec(CType(dfv, String))
                    Else
                        Me.MAXMATCHTOTAL = CType(dfv, Decimal?)
                    End If
                End If
            End If
        End If
#End Region

#Region " 'NOTES' to 'NOTES' "
        dfsv = Nothing
        If dfi.TryGetValueForPropertyAssignment("NOTES", dfsv) Then
            Me.NOTES = dfsv
        End If
#End Region

#Region " 'RELATIONSHIPS' to 'RELATIONSHIPS' "
        dfv = Nothing
        dfFV = Nothing
        If dfi.TryGetValue("RELATIONSHIPS", dfFV) Then
            If dfFV IsNot Nothing Then
                dfv = dfFV.Value
                If dfv IsNot Nothing AndAlso dfv IsNot DBNull.Value Then
                    dfv = dfv.Items
                    If dfv IsNot Nothing Then
                        Dim dataItems As New List(Of RELATIONSHIPS_DATAITEM)
                        Dim dataItem As DataFormItem
                        For Each dataItem In dfv
                            Dim dataClass As New RELATIONSHIPS_DATAITEM
                            dataClass.SetValues(dataItem)
                            dataItems.Add(dataClass)
                        Next
                        dfv = dataItems.ToArray
                        RELATIONSHIPS = CType(dfv, RELATIONSHIPS_DATAITEM())
                    End If
                End If
            End If
        End If
#End Region

    End Sub

    ''' <summary>
    ''' Get the dataform item object from this data class object.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem
        Dim dfi As New DataFormItem
        Dim dfv As Object = Nothing

#Region " 'MATCHINGGIFTCONDITIONTYPECODEID' to 'MATCHINGGIFTCONDITIONTYPECODEID' "
        dfv = MATCHINGGIFTCONDITIONTYPECODEID
        dfi.SetValueIfNotNull("MATCHINGGIFTCONDITIONTYPECODEID", dfv)
#End Region

#Region " 'MATCHINGFACTOR' to 'MATCHINGFACTOR' "
        dfv = MATCHINGFACTOR
        dfi.SetValueIfNotNull("MATCHINGFACTOR", dfv)
#End Region

#Region " 'MINMATCHPERGIFT' to 'MINMATCHPERGIFT' "
        dfv = MINMATCHPERGIFT
        dfi.SetValueIfNotNull("MINMATCHPERGIFT", dfv)
#End Region

#Region " 'MAXMATCHPERGIFT' to 'MAXMATCHPERGIFT' "
        dfv = MAXMATCHPERGIFT
        dfi.SetValueIfNotNull("MAXMATCHPERGIFT", dfv)
#End Region

#Region " 'MAXMATCHANNUAL' to 'MAXMATCHANNUAL' "
        dfv = MAXMATCHANNUAL
        dfi.SetValueIfNotNull("MAXMATCHANNUAL", dfv)
#End Region

#Region " 'MAXMATCHTOTAL' to 'MAXMATCHTOTAL' "
        dfv = MAXMATCHTOTAL
        dfi.SetValueIfNotNull("MAXMATCHTOTAL", dfv)
#End Region

#Region " 'NOTES' to 'NOTES' "
        dfv = NOTES
        dfi.SetValueIfNotNull("NOTES", dfv)
#End Region

#Region " 'RELATIONSHIPS' to 'RELATIONSHIPS' "
        dfv = RELATIONSHIPS
        If dfv IsNot Nothing AndAlso dfv IsNot DBNull.Value Then
            Dim dfsubd As New List(Of DataFormItem)
            Dim dataClass As RELATIONSHIPS_DATAITEM
            Dim subDataItem As DataFormItem
            For Each dataClass In dfv
                subDataItem = dataClass.BuildDataFormItemForSave
                dfsubd.Add(subDataItem)
            Next
            dfv = dfsubd.ToArray
        End If
        dfi.SetValueIfNotNull("RELATIONSHIPS", dfv)
#End Region

        Return dfi

    End Function

    ''' <summary>
    ''' Sets the values to this data class from a given dataform item.
    ''' </summary>
    ''' <param name="dataFormItem">DataForm item to set values from.</param>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
        SetValues(dataFormItem)
    End Sub

    Public NotInheritable Class RELATIONSHIPS_DATAITEM

        ''' <summary>
        ''' Gets or sets the value for the 'ID' field in this data class object.
        ''' </summary>
        Public Property [ID]() As Guid?

        ''' <summary>
        ''' Gets or sets the value for the 'RELATIONSHIPTYPECODEID' field in this data class object.
        ''' </summary>
        Public Property [RELATIONSHIPTYPECODEID]() As Guid?

        ''' <summary>
        ''' Sets the values for this data class object from a dataform item object.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)


            Dim dfv As Object = Nothing
            Dim dfFV As DataFormFieldValue = Nothing
            Dim dfsv As String = Nothing

#Region " 'ID' to 'ID' "
            Dim IDGuid As Guid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ID", IDGuid) Then
                Me.ID = IDGuid
            End If
#End Region

#Region " 'RELATIONSHIPTYPECODEID' to 'RELATIONSHIPTYPECODEID' "
            Dim RELATIONSHIPTYPECODEIDGuid As Guid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", RELATIONSHIPTYPECODEIDGuid) Then
                Me.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEIDGuid
            End If
#End Region

        End Sub

        ''' <summary>
        ''' Get the dataform item object from this data class object.
        ''' </summary>
        Friend Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As New DataFormItem
            Dim dfv As Object = Nothing

#Region " 'ID' to 'ID' "
            dfv = ID
            dfi.SetValueIfNotNull("ID", dfv)
#End Region

#Region " 'RELATIONSHIPTYPECODEID' to 'RELATIONSHIPTYPECODEID' "
            dfv = RELATIONSHIPTYPECODEID
            dfi.SetValueIfNotNull("RELATIONSHIPTYPECODEID", dfv)
#End Region

            Return dfi

        End Function

    End Class

End Class

End Namespace
