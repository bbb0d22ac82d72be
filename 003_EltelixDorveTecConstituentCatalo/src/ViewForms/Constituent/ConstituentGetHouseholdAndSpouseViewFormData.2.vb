#Region "summary"

'    ViewForm:ConstituentGetHouseholdAndSpouse
'    
'    Summary of user interface changes
'        Form at a Glance        
'            Identifies the Spouse and Household.

'            This form is converted.

 

'    END summary

#End Region

#Region "imports"

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

#End Region

Namespace ViewForms.Constituent

''' <summary>
''' <para><c>Summary information.</c></para>
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentGetHouseholdAndSpouseViewFormData
   Inherits ViewFormData

#Region "fields"
    ''' <summary>
    ''' Every field starts as Nothing and changes only when SetValues assigns it. A Nothing here
    ''' means no value was loaded for that field.
    ''' </summary>
    Private _HOUSEHOLDNAME As System.String
    Private _HOUSEHOLDID As System.Nullable(Of System.Guid)
    Private _SPOUSENAME As System.String
    Private _SPOUSEID As System.Nullable(Of System.Guid)
#End Region

#Region "properties"
   ''' <summary>
   ''' <para>The name of the constituent's household.</para>
   ''' </summary>

    Public Property HOUSEHOLDNAME As System.String
        Get
            Return _HOUSEHOLDNAME
        End Get
      Set(ByVal value As System.String)
         _HOUSEHOLDNAME = value
      End Set
    End Property
   ''' <summary>
   ''' <para>The unique identifier of the household.</para>
   ''' </summary>

    Public Property HOUSEHOLDID As System.Nullable(Of System.Guid)
        Get
            Return _HOUSEHOLDID
        End Get
      Set(ByVal value As System.Nullable(Of System.Guid))
         _HOUSEHOLDID = value
      End Set
    End Property
   ''' <summary>
   ''' <para>The full name of the constituent's spouse.</para>
   ''' </summary>

    Public Property SPOUSENAME As System.String
        Get
            Return _SPOUSENAME
        End Get
      Set(ByVal value As System.String)
         _SPOUSENAME = value
      End Set
    End Property
   ''' <summary>
   ''' <para>The unique identifier of the spouse.</para>
   ''' </summary>

    Public Property SPOUSEID As System.Nullable(Of System.Guid)
        Get
            Return _SPOUSEID
        End Get
      Set(ByVal value As System.Nullable(Of System.Guid))
         _SPOUSEID = value
      End Set
    End Property
#End Region

#Region "constructors"
   ''' <summary>
   ''' <para>The data class default constructor.</para>
   ''' </summary>
    Public Sub New()

        ' call default constructor
        MyBase.New()

    End Sub

   ''' <summary>
   ''' <para>Constructor that initializes this data class' values from a DataFormLoadReply.</para>
   ''' </summary>
   ''' <param name="reply">The reply used to initialize this data class</param>
    Public Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply )

        ' call default constructor
        MyClass.New()

        ' set values from reply
        If (reply IsNot Nothing) Then
            ' A missing reply, or a reply without a data form item, is not an error. The object
            ' comes back with every property still Nothing.
            If (reply.DataFormItem IsNot Nothing) Then
                Me.SetValues(reply.DataFormItem)
            End If
        End If

    End Sub

   ''' <summary>
   ''' <para>Constructor that initializes this data class' values from a DataFormItemXml string.</para>
   ''' </summary>
   ''' <param name="dataFormItemXml">The python string to initialize this data class</param>
   Public Sub New(ByVal dataFormItemXml As String)

      ' call default constructor
      MyClass.New()

      ' set values from reply
      Me.SetValuesFromDataFormItem(dataFormItemXml)

   End Sub


#End Region

#Region "subs"

   ''' <summary>
   ''' <para>This view form's public guid identifier.</para>
   ''' </summary>
   '''<remarks>Useful if you need to create a DataFormReference object for this view form.</remarks>
   Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
         ' The id is read from the ConstituentGetHouseholdAndSpouseViewForm class, so this data
         ' class and its form share one value.
         Return ConstituentGetHouseholdAndSpouseViewForm.SpecId
      End Get
   End Property

   ''' <summary>
   ''' Assigns a property only when its lookup succeeds and never clears one. Calling this again on
   ''' a loaded object keeps the earlier values for any field the new item does not supply.
   ''' </summary>
   Friend Overloads Sub SetValues(ByVal dfi As DataFormItem)

      Dim value As Object = Nothing
      Dim fieldValue As DataFormFieldValue = Nothing

      Dim tempHOUSEHOLDNAMEValue As System.String = Nothing
      Dim tempHOUSEHOLDIDValue As System.Guid = Nothing
      Dim tempSPOUSENAMEValue As System.String = Nothing
      Dim tempSPOUSEIDValue As System.Guid = Nothing

      Dim tempStringValue As System.String = Nothing

      'Set values in data class' public properties

      tempStringValue = Nothing
      If (dfi.TryGetValueForPropertyAssignment("HOUSEHOLDNAME", tempHOUSEHOLDNAMEValue)) Then
         Me.HOUSEHOLDNAME = tempHOUSEHOLDNAMEValue
      End If

      

      tempHOUSEHOLDIDValue = Nothing
      ' The temp is a plain Guid, so a successful lookup always gives HOUSEHOLDID a value. It
      ' stays Nothing only when the lookup returns False.
      If (dfi.TryGetValueForPropertyAssignment("HOUSEHOLDID", tempHOUSEHOLDIDValue)) Then
         Me.HOUSEHOLDID = tempHOUSEHOLDIDValue
      End If

      

      tempStringValue = Nothing
      If (dfi.TryGetValueForPropertyAssignment("SPOUSENAME", tempSPOUSENAMEValue)) Then
         Me.SPOUSENAME = tempSPOUSENAMEValue
      End If

      

      tempSPOUSEIDValue = Nothing
      ' SPOUSEID follows the same rule as HOUSEHOLDID. It is Nothing only when its own lookup does
      ' not succeed, whatever happened to the name fields.
      If (dfi.TryGetValueForPropertyAssignment("SPOUSEID", tempSPOUSEIDValue)) Then
         Me.SPOUSEID = tempSPOUSEIDValue
      End If

      
   End Sub

   ''' <summary>
   ''' <para>Sets the values in the data class' from the specified data form item.</para>
   ''' </summary>
   ''' <param name="dataFormItem">The data form item to load from.</param>
   Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
      ' Both this override and the reply constructor go through SetValues, so the same assignment
      ' rules hold either way.
      Me.SetValues(dataFormItem)
   End Sub

#End Region

End Class
End Namespace
