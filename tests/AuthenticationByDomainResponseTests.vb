''' <summary>
''' Turns an AuthenticationByDomainResponse into a message with the XmlSerializer format and reads
''' it back, checking that the error text and the result type both survive.
''' </summary>
Public Class AuthenticationByDomainResponseTests
    
    <Fact>
    Public Sub ReplyMessageReadsBackItsResultAndErrorText()
        Dim converter = System.ServiceModel.Description.TypedMessageConverter.Create(GetType(AuthenticationByDomainResponse), "http://tempuri.org/ISecurityService/AuthenticationByDomainResponse", New XmlSerializerFormatAttribute())
        Dim sent = converter.ToMessage(New AuthenticationByDomainResponse(New ClassSecurityAuthenticationResult(), "domain refused"))
        ' The buffered copy gives FromMessage an unread message, as a received reply would be.
        Dim received = sent.CreateBufferedCopy(Integer.MaxValue).CreateMessage()
        Dim reply = CType(converter.FromMessage(received), AuthenticationByDomainResponse)
        Assert.Equal("domain refused", reply.r_sErrMesg)
        Assert.IsType(Of ClassSecurityAuthenticationResult)(reply.AuthenticationByDomainResult)
    End Sub
End Class
