namespace webservice.WebReference
{
    using System.Web.Services;
    using System.Web.Services.Protocols;
    using System.Xml.Serialization;

    /// <summary>
    /// SOAP client of the OPAF service "Principal" (WSOPaf): takes a DAV or a pré-venda as XML text
    /// and answers with the server's message.
    /// </summary>
    [WebServiceBinding(Name = "PrincipalPortBinding", Namespace = "http://ws.opaf/")]
    public class PrincipalService : SoapHttpClientProtocol
    {
        public PrincipalService()
        {
            // The default endpoint is the local host on port 8080. A caller can set Url before
            // invoking to reach another server.
            this.Url = "http://127.0.0.1:8080/WSOPaf";
        }

        [SoapDocumentMethod("", RequestNamespace = "http://ws.opaf/", ResponseNamespace = "http://ws.opaf/", Use = System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
        [return: XmlElement("return", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string gravarDav([XmlElement(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)] string arg0)
        {
            // Invoke serializes arg0 into the request and deserializes the reply, and results[0]
            // holds the return element. A SOAP fault from the server surfaces as a SoapException
            // thrown by Invoke, not as a returned string.
            object[] results = this.Invoke("gravarDav", new object[] { arg0 });
            return (string)results[0];
        }

        [SoapDocumentMethod("", RequestNamespace = "http://ws.opaf/", ResponseNamespace = "http://ws.opaf/", Use = System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
        [return: XmlElement("return", Form = System.Xml.Schema.XmlSchemaForm.Unqualified)]
        public string gravarPv([XmlElement(Form = System.Xml.Schema.XmlSchemaForm.Unqualified)] string arg0)
        {
            // This has the same shape as gravarDav, and only the operation name of the wrapper
            // element differs.
            object[] results = this.Invoke("gravarPv", new object[] { arg0 });
            return (string)results[0];
        }
    }
}
