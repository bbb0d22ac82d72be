' Declares the save activity for State edit-form data. Its only own code is catalog metadata, and
' every other behavior comes from the EditFormSave base class it specializes with
' StateEditFormData. It adds no input arguments or assignment step, so this class itself sets no
' form fields.
#Region "Auto-generated classes for State_EDF UI"

#Region "State_EDF"

Option Strict On
Option Explicit On
Imports System
Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Web.Services
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.State

Namespace EditForms.State

#Region "StateEditFormSave"

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Designer(GetType(EditFormSaveDesigner))> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "StateEditForm (Save)")> _
Public NotInheritable Class StateEditFormSave
   Inherits EditFormSave(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.State.StateEditFormData)

#Region "Auto-generated catalog metadata"

   ''' <summary>
   ''' These strings match the State load activity's metadata word for word, so changing one set
   ''' without the other makes the two activities report different specs.
   ''' </summary>
   Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
         Return "State Edit Form"
      End Get
   End Property

   Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
         Return "Edit DataForm Template for State records"
      End Get
   End Property

   Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
         Return "State"
      End Get
   End Property

#End Region

End Class

#End Region

#End Region

End Namespace

#End Region
