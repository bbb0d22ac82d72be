' Holds one loaded copy of the recent-status view form for a business process parameter set and
' fills it from the platform's data form item. An instance is created empty, from a
' DataFormLoadReply, or from raw item XML. The reply path and the typed SetValuesFromDataFormItem
' override both go through SetValues, which copies each named field into the matching property.
' Text fields, including those named for times, durations and counts, are kept exactly as
' returned. Flags, the status code and the two ids are nullable, so a field the item does not
' supply stays Nothing. DataFormInstanceID ties the data to the view form's SpecId.
Option Strict On
Imports System.CodeDom.Compiler

Namespace ViewForms.BusinessProcessParameterSet
    ''' <summary>
    ''' Sealed data holder. Every property is a plain get/set over its backing field with no
    ''' validation, so callers can also set values by hand after loading.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BusinessProcessParameterSetRecentStatusViewFormData
        Inherits Eltelix.DorveTec.WebAPI.ViewFormData
    
        ''' <summary>
        ''' Backing fields start as Nothing on a new instance. SetValues writes them only through
        ''' the public properties, and only when the matching field is found in the form item.
        ''' </summary>
        Private _STATUS As String
        Private _MESSAGE As String
        Private _STARTEDBY As String
        Private _STARTEDON As String
        Private _ENDEDON As String
        Private _DURATION As String
        ''' <summary>
        ''' Counts are held as strings rather than numbers, so no parsing happens here and any
        ''' formatting from the server is kept.
        ''' </summary>
        Private _SUCCESSCOUNT As String
        Private _EXCEPTIONCOUNT As String
        Private _TOTALNUMBERPROCESSED As String
        Private _SERVERNAME As String
        Private _IMAGEKEY As String
        ''' <summary>
        ''' Nullable booleans let a consumer tell "not supplied" (Nothing) apart from an explicit
        ''' False.
        ''' </summary>
        Private _COMPLETED As Nullable(Of Boolean)
        Private _ENABLEDOWNLOAD As Nullable(Of Boolean)
        Private _ID As String
        ''' <summary>
        ''' STATUSCODE is the only numeric field. It is filled by its own branch in SetValues
        ''' because its raw value can arrive either as text or as a boxed number.
        ''' </summary>
        Private _STATUSCODE As Nullable(Of Integer)
        Private _ISRUNNING As Nullable(Of Boolean)
        Private _DIDNOTFINISH As Nullable(Of Boolean)
        ''' <summary>
        ''' The two Guid ids are nullable, so a missing id reads as Nothing rather than as a default
        ''' Guid value.
        ''' </summary>
        Private _PARAMETERSETID As Nullable(Of Guid)
        Private _BUSINESSPROCESSCATALOGID As Nullable(Of Guid)
        Private _ENABLELETTERMAILMERGE As Nullable(Of Boolean)
        Private _ENABLELABELMAILMERGE As Nullable(Of Boolean)
       
        Public Property STATUS() As String
            Get
                Return _STATUS
            End Get
            Set
                _STATUS = value
            End Set
        End Property
        
        Public Property MESSAGE() As String
            Get
                Return _MESSAGE
            End Get
            Set
                _MESSAGE = value
            End Set
        End Property
        
        Public Property STARTEDBY() As String
            Get
                Return _STARTEDBY
            End Get
            Set
                _STARTEDBY = value
            End Set
        End Property
        
        Public Property STARTEDON() As String
            Get
                Return _STARTEDON
            End Get
            Set
                _STARTEDON = value
            End Set
        End Property
        
        Public Property ENDEDON() As String
            Get
                Return _ENDEDON
            End Get
            Set
                _ENDEDON = value
            End Set
        End Property
        
        Public Property DURATION() As String
            Get
                Return _DURATION
            End Get
            Set
                _DURATION = value
            End Set
        End Property
        
        Public Property SUCCESSCOUNT() As String
            Get
                Return _SUCCESSCOUNT
            End Get
            Set
                _SUCCESSCOUNT = value
            End Set
        End Property
        
        Public Property EXCEPTIONCOUNT() As String
            Get
                Return _EXCEPTIONCOUNT
            End Get
            Set
                _EXCEPTIONCOUNT = value
            End Set
        End Property
        
        Public Property TOTALNUMBERPROCESSED() As String
            Get
                Return _TOTALNUMBERPROCESSED
            End Get
            Set
                _TOTALNUMBERPROCESSED = value
            End Set
        End Property
        
        Public Property SERVERNAME() As String
            Get
                Return _SERVERNAME
            End Get
            Set
                _SERVERNAME = value
            End Set
        End Property
        
        Public Property IMAGEKEY() As String
            Get
                Return _IMAGEKEY
            End Get
            Set
                _IMAGEKEY = value
            End Set
        End Property
        
        Public Property COMPLETED() As Nullable(Of Boolean)
            Get
                Return _COMPLETED
            End Get
            Set
                _COMPLETED = value
            End Set
        End Property
        
        Public Property ENABLEDOWNLOAD() As Nullable(Of Boolean)
            Get
                Return _ENABLEDOWNLOAD
            End Get
            Set
                _ENABLEDOWNLOAD = value
            End Set
        End Property
        
        Public Property ID() As String
            Get
                Return _ID
            End Get
            Set
                _ID = value
            End Set
        End Property
        
        Public Property STATUSCODE() As Nullable(Of Integer)
            Get
                Return _STATUSCODE
            End Get
            Set
                _STATUSCODE = value
            End Set
        End Property
        
        Public Property ISRUNNING() As Nullable(Of Boolean)
            Get
                Return _ISRUNNING
            End Get
            Set
                _ISRUNNING = value
            End Set
        End Property
        
        Public Property DIDNOTFINISH() As Nullable(Of Boolean)
            Get
                Return _DIDNOTFINISH
            End Get
            Set
                _DIDNOTFINISH = value
            End Set
        End Property
        
        Public Property PARAMETERSETID() As Nullable(Of Guid)
            Get
                Return _PARAMETERSETID
            End Get
            Set
                _PARAMETERSETID = value
            End Set
        End Property
        
        Public Property BUSINESSPROCESSCATALOGID() As Nullable(Of Guid)
            Get
                Return _BUSINESSPROCESSCATALOGID
            End Get
            Set
                _BUSINESSPROCESSCATALOGID = value
            End Set
        End Property
        
        Public Property ENABLELETTERMAILMERGE() As Nullable(Of Boolean)
            Get
                Return _ENABLELETTERMAILMERGE
            End Get
            Set
                _ENABLELETTERMAILMERGE = value
            End Set
        End Property
        
        Public Property ENABLELABELMAILMERGE() As Nullable(Of Boolean)
            Get
                Return _ENABLELABELMAILMERGE
            End Get
            Set
                _ENABLELABELMAILMERGE = value
            End Set
        End Property
        
        ''' <summary>
        ''' Leaves every property Nothing until a SetValuesFromDataFormItem overload or direct
        ''' property sets fill it.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
         
        ''' <summary>
        ''' Guards both the reply and its DataFormItem. If either is Nothing, the object is returned
        ''' with all properties still Nothing and no exception is raised.
        ''' </summary>
        Public Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply)
            If ((Not (reply) Is Nothing)  _
                        AndAlso (Not (reply.DataFormItem) Is Nothing)) Then 
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub
         
        ''' <summary>
        ''' Passes the raw XML to the base class's string overload. This class only overrides the
        ''' DataFormItem overload, which is what reaches SetValues.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub
         
        ''' <summary>
        ''' Reports the spec id of the companion view form class, so this data object identifies
        ''' which form definition it belongs to.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return BusinessProcessParameterSetRecentStatusViewForm.SpecId
            End Get
        End Property
         
        ''' <summary>
        ''' Copies fields in a fixed order by name; each key string matches its property name. A
        ''' property is assigned only when the lookup reports success, so absent keys leave the
        ''' current value untouched. Calling this twice on one instance therefore merges the second
        ''' item's fields over the first.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim fieldValue As Object = Nothing
            Dim tempBoolean As Boolean
            Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim tempGuid As Guid
            Dim tempString As String
            
            ' Clears the working variables before the first lookup, so nothing from the
            ' declarations leaks into the STATUS assignment.
            dffv = Nothing
            tempString = Nothing
            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment("STATUS", tempString) Then
                Me.STATUS = tempString
            End If
            
            ' Each temporary is reset before its lookup because it is passed by reference. Each
            ' field then starts from the same default instead of the value left by the previous
            ' field.
            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment("MESSAGE", tempString) Then
                Me.MESSAGE = tempString
            End If
            
            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment("STARTEDBY", tempString) Then
                Me.STARTEDBY = tempString
            End If
            
            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment("STARTEDON", tempString) Then
                Me.STARTEDON = tempString
            End If
            
            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment("ENDEDON", tempString) Then
                Me.ENDEDON = tempString
            End If
            
            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment("DURATION", tempString) Then
                Me.DURATION = tempString
            End If
            
            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment("SUCCESSCOUNT", tempString) Then
                Me.SUCCESSCOUNT = tempString
            End If
            
            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment("EXCEPTIONCOUNT", tempString) Then
                Me.EXCEPTIONCOUNT = tempString
            End If
            
            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment("TOTALNUMBERPROCESSED", tempString) Then
                Me.TOTALNUMBERPROCESSED = tempString
            End If
            
            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment("SERVERNAME", tempString) Then
                Me.SERVERNAME = tempString
            End If
            
            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment("IMAGEKEY", tempString) Then
                Me.IMAGEKEY = tempString
            End If
            
            ' Boolean fields go through a non-nullable temporary. The nullable property only
            ' receives a value, True or False, when the lookup succeeds; otherwise it keeps
            ' Nothing.
            tempBoolean = False
            If dfi.TryGetValueForPropertyAssignment("COMPLETED", tempBoolean) Then
                Me.COMPLETED = tempBoolean
            End If
            
            tempBoolean = False
            If dfi.TryGetValueForPropertyAssignment("ENABLEDOWNLOAD", tempBoolean) Then
                Me.ENABLEDOWNLOAD = tempBoolean
            End If
            
            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment("ID", tempString) Then
                Me.ID = tempString
            End If
            
            ' STATUSCODE reads the raw DataFormFieldValue with TryGetValue instead of the typed
            ' helper, so its value can be inspected before conversion.
            fieldValue = Nothing
            dffv = Nothing
            If dfi.TryGetValue("STATUSCODE", dffv) Then
                If (Not (dffv) Is Nothing) Then 
                    fieldValue = dffv.Value
                    ' A Nothing or DBNull value is skipped, leaving STATUSCODE as it was. This
                    ' means a database null shows up as Nothing rather than as a number.
                    If ((Not (fieldValue) Is Nothing)  _
                                AndAlso (Not (fieldValue) Is System.DBNull.Value)) Then 
                        ' Text goes through DataListUtility.DataListStringValueToInt. For example,
                        ' a string "3" takes this branch, while a boxed Integer 3 takes the Else
                        ' branch and is cast directly to Nullable(Of Integer).
                        If (TypeOf (fieldValue) Is String) Then 
                            Me.STATUSCODE = DataListUtility.DataListStringValueToInt(CType(fieldValue,String))
                        Else
                            Me.STATUSCODE = CType(fieldValue,Nullable(Of Integer))
                        End If
                    End If
                End If
            End If
            
            tempBoolean = False
            If dfi.TryGetValueForPropertyAssignment("ISRUNNING", tempBoolean) Then
                Me.ISRUNNING = tempBoolean
            End If
            
            tempBoolean = False
            If dfi.TryGetValueForPropertyAssignment("DIDNOTFINISH", tempBoolean) Then
                Me.DIDNOTFINISH = tempBoolean
            End If
            
            ' Guid fields follow the same pattern as the booleans: the temporary is reset, and the
            ' nullable property is set only when the lookup succeeds.
            tempGuid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PARAMETERSETID", tempGuid) Then
                Me.PARAMETERSETID = tempGuid
            End If
            
            tempGuid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("BUSINESSPROCESSCATALOGID", tempGuid) Then
                Me.BUSINESSPROCESSCATALOGID = tempGuid
            End If
            
            tempBoolean = False
            If dfi.TryGetValueForPropertyAssignment("ENABLELETTERMAILMERGE", tempBoolean) Then
                Me.ENABLELETTERMAILMERGE = tempBoolean
            End If
            
            tempBoolean = False
            If dfi.TryGetValueForPropertyAssignment("ENABLELABELMAILMERGE", tempBoolean) Then
                Me.ENABLELABELMAILMERGE = tempBoolean
            End If
            
        End Sub
         
        ''' <summary>
        ''' Override that the base class and callers use to load from a parsed item. It adds no
        ''' logic of its own and goes straight to SetValues.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub
    End Class
End Namespace
