' Defines the wrapped reply message for the domain sign-in check, whose body carries the
' authentication result and then an error text, set field by field or through the two-argument
' constructor.
Option Strict On
Option Explicit On


Namespace RS_SecurityService
    
    ''' <summary>
    ''' Both body members sit inside one AuthenticationByDomainResponse element in the tempuri
    ''' namespace, so these names must match the service's reply.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(WrapperName:="AuthenticationByDomainResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=true),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class AuthenticationByDomainResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public AuthenticationByDomainResult As ClassSecurityAuthenticationResult
        
        ''' <summary>
        ''' With IsNullable, a Nothing error text is written as a nil element, not left out.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=1),  _
         System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public r_sErrMesg As String
        
        ''' <summary>
        ''' Leaves both fields Nothing until they are assigned.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal AuthenticationByDomainResult As ClassSecurityAuthenticationResult, ByVal r_sErrMesg As String)
            MyBase.New
            Me.AuthenticationByDomainResult = AuthenticationByDomainResult
            Me.r_sErrMesg = r_sErrMesg
        End Sub
    End Class
    
End Namespace
