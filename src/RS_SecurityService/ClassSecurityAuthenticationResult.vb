' Defines the authentication result that AuthenticationByDomainResponse carries as its first body
' member. Nothing reads a member of it here, so it declares none.
Namespace RS_SecurityService
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/URServer")>  _
    Public Class ClassSecurityAuthenticationResult
        Inherits Object
    End Class
End Namespace
