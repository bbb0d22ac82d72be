#Region "summary"

'    HISTORY comment
'    
'    Summary of user interface changes
'        General
'            The page label has been updated from Bio/bio to History.
'            Several tabs have been removed and information has been incorporated into a single, expanded, screening section, which can be invoked using binoculars on the resultant view page.
'            Mail and data services are now part of system administration and are performed on wizards.
'            The expansion toggle for each section has been removed in favor of incremental rows.
'            Alpha Search Pages (quick find facility):  These pages now open with mini-bio information and links which provide a screening tool before invoking the full bio page.
'        Page Expression   

'        This form is converted.

'        Form at a Glance
'            Populates additional, commonly requested information including ability to add spouse link.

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
Public NotInheritable Class ConstituentHistoryViewFormData
   Inherits ViewFormData

#Region "fields"
    ''' <summary>
    ''' Both fields start as Nothing and change only when SetValues assigns them.
    ''' </summary>
    Private _CONSTITUENTNAME As System.String
    Private _DATEADDED As System.Nullable(Of System.DateTime)
#End Region

#Region "properties"
   ''' <summary>
   ''' <para>The  name of field constituent.</para>
   ''' </summary>

    Public Property CONSTITUENTNAME As System.String
        Get
            Return _CONSTITUENTNAME
        End Get
        Set(ByVal value As System.String)
            _CONSTITUENTNAME = value
        End Set
    End Property

    ''' <summary>
    ''' <para>The date and time the record was created in the database.</para>
    ''' </summary>

    Public Property DATEADDED As System.Nullable(Of System.DateTime)
        Get
            Return _DATEADDED
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTime))
            _DATEADDED = value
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
            ' A missing reply or reply item leaves CONSTITUENTNAME and DATEADDED as Nothing, and
            ' no error is raised.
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
         ' The id is taken from ConstituentHistoryViewForm.SpecId, so this class and its loader
         ' cannot hold different ids.
         Return ConstituentHistoryViewForm.SpecId
      End Get
   End Property

   ''' <summary>
   ''' Assigns only and never clears, so reloading keeps an earlier value for any field the new item
   ''' does not supply.
   ''' </summary>
   Friend Overloads Sub SetValues(ByVal dfi As DataFormItem)

      Dim value As Object = Nothing
      Dim fieldValue As DataFormFieldValue = Nothing

      Dim tempCONSTITUENTNAMEValue As System.String = Nothing
      ' This temp is already nullable, so unlike the Guid and Boolean temps in the other forms it
      ' is handed to DATEADDED as the lookup leaves it.
      Dim tempDATEADDEDValue As System.Nullable(Of System.DateTime) = Nothing

      Dim tempStringValue As System.String = Nothing

      'Set values in data class' public properties

      tempStringValue = Nothing
      If (dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", tempCONSTITUENTNAMEValue)) Then
         Me.CONSTITUENTNAME = tempCONSTITUENTNAMEValue
      End If

      ' There is no reset before this lookup, because the temp starts as Nothing and is used only
      ' once.
      If (dfi.TryGetValueForPropertyAssignment("DATEADDED", tempDATEADDEDValue)) Then
         Me.DATEADDED = tempDATEADDEDValue
      End If


   End Sub

   ''' <summary>
   ''' <para>Sets the values in the data class' from the specified data form item.</para>
   ''' </summary>
   ''' <param name="dataFormItem">The data form item to load from.</param>
   Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
      ' Goes through the same SetValues as the reply constructor, so both paths follow the same
      ' rules.
      Me.SetValues(dataFormItem)
   End Sub

#End Region

End Class
End Namespace
