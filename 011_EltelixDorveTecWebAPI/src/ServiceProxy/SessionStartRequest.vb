Imports System.Xml.Serialization
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.Server
Imports System.Xml
Imports System.Web.Services
Imports System.ComponentModel
Imports System.Web.Services.Protocols

Namespace ServiceProxy

	''' <summary>
	''' Telling server the beginning of the Session.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "2.0.50727.3038"), System.ComponentModel.DesignerCategoryAttribute("code"), System.SerializableAttribute(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="Eltelix.DorveTec.WebService.API.1")> _
	Public Class SessionStartRequest
		Inherits ServiceRequest

		''' <summary>
		''' Unlike the flags below, these two carry no XmlAttribute, so they travel as child
		''' elements; turning one into an attribute changes the XML the server reads.
		''' </summary>
		<System.ComponentModel.DefaultValueAttribute(False)> _
		Public GetPasswordInfoIfConfigured As Boolean = False

		''' <summary>
		''' Every flag here starts False and is dropped from the XML while False, so a request with
		''' nothing set carries none of them and a missing flag arrives as False.
		''' </summary>
		<System.ComponentModel.DefaultValueAttribute(False)> _
		Public GetAllProductsExpiredInfo As Boolean = False

		''' <summary>
		''' Get navigation.
		''' </summary>
		<System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(False)> _
		Public GetNavigation As Boolean = False

		''' <summary>
		''' Get favorites.
		''' </summary>
		<System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(False)> _
		Public GetUserFavorites As Boolean = False

		''' <summary>
		''' Get current user info.
		''' </summary>
		<System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(False)> _
		Public GetUserInfo As Boolean = False

		''' <summary>
		''' Get Shell's Settings info.
		''' </summary>
		<System.ComponentModel.DefaultValueAttribute(False), System.Xml.Serialization.XmlAttributeAttribute()> _
		Public GetShellSettings As Boolean = False

		''' <summary>
		''' Get Hosting info.
		''' </summary>
		<System.ComponentModel.DefaultValueAttribute(False), System.Xml.Serialization.XmlAttributeAttribute()> _
		Public GetHostingInfo As Boolean = False

		''' <summary>
		''' Get InstalledProductList info.
		''' </summary>
		<System.ComponentModel.DefaultValueAttribute(False), System.Xml.Serialization.XmlAttributeAttribute()> _
		Public GetInstalledProductList As Boolean = False

		''' <summary>
		''' Get All BB Shell info.
		''' </summary>
		<System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(False)> _
		Public GetAllBBShellInfo As Boolean = False

		''' <summary>
		''' Get user read/edit permission info to determine if
		''' user can edit home page or not.
		''' </summary>
		<System.Xml.Serialization.XmlAttributeAttribute(), System.ComponentModel.DefaultValueAttribute(False)> _
		Public GetCanCustomizeHomePage As Boolean = False
	End Class

End Namespace
