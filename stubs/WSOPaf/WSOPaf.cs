// Stand-in for the OPAF SOAP service "WSOPaf" that the ECF server runs: takes gravarDav and gravarPv
// (SOAP 1.1, document/literal) on http://127.0.0.1:<porta>/WSOPaf, checks the document it is given,
// keeps it in <pasta>/DAV-<idDocSg>.xml or PV-<idDocSg>.xml and answers with its message.
// Usage: WSOPaf.exe [porta] [pasta]
using System;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Xml.Linq;

namespace WSOPaf
{
    internal static class Servidor
    {
        const string Soap = "http://schemas.xmlsoap.org/soap/envelope/";
        const string Ns = "http://ws.opaf/";

        private static void Main(string[] args)
        {
            string porta = args.Length > 0 ? args[0] : "8080";
            string pasta = args.Length > 1 ? args[1] : "recebidos";
            Directory.CreateDirectory(pasta);
            var ouvinte = new HttpListener();
            ouvinte.Prefixes.Add("http://127.0.0.1:" + porta + "/WSOPaf/");
            ouvinte.Start();
            Console.WriteLine("WSOPaf em http://127.0.0.1:" + porta + "/WSOPaf");
            while (true)
            {
                HttpListenerContext ctx = ouvinte.GetContext();
                string resposta;
                int status = 200;
                try
                {
                    string corpo = new StreamReader(ctx.Request.InputStream, Encoding.UTF8).ReadToEnd();
                    XElement chamada = XDocument.Parse(corpo).Root.Element(XName.Get("Body", Soap)).Elements().First();
                    string operacao = chamada.Name.LocalName;
                    string documento = chamada.Elements().First().Value;
                    Console.WriteLine(operacao + ": " + documento);
                    string texto = Grava(operacao, documento, pasta);
                    resposta = new XElement(XName.Get("Envelope", Soap), new XAttribute(XNamespace.Xmlns + "soap", Soap),
                        new XElement(XName.Get("Body", Soap),
                            new XElement(XName.Get(operacao + "Response", Ns), new XElement("return", texto)))).ToString(SaveOptions.DisableFormatting);
                }
                catch (Exception e)
                {
                    Console.WriteLine("Erro: " + e.Message);
                    Console.WriteLine(e.StackTrace);
                    status = 500;
                    resposta = new XElement(XName.Get("Envelope", Soap), new XAttribute(XNamespace.Xmlns + "soap", Soap),
                        new XElement(XName.Get("Body", Soap),
                            new XElement(XName.Get("Fault", Soap), new XElement("faultcode", "soap:Client"),
                                new XElement("faultstring", e.Message)))).ToString(SaveOptions.DisableFormatting);
                }
                byte[] saida = Encoding.UTF8.GetBytes(resposta);
                ctx.Response.StatusCode = status;
                ctx.Response.ContentType = "text/xml; charset=utf-8";
                ctx.Response.OutputStream.Write(saida, 0, saida.Length);
                ctx.Response.Close();
            }
        }

        // The document: xml.ArquivoXml with estabelecimento/cnpj, versaoXml 011 and one dav or pv
        // carrying idDocSg, valor and its products.
        private static string Grava(string operacao, string documento, string pasta)
        {
            string tipo = operacao == "gravarDav" ? "dav" : operacao == "gravarPv" ? "pv" : null;
            if (tipo == null) throw new ArgumentException("Operação desconhecida: " + operacao);
            XElement raiz = XDocument.Parse(documento).Root;
            if (raiz.Name.LocalName != "xml.ArquivoXml") throw new ArgumentException("Documento sem xml.ArquivoXml");
            XElement estab = raiz.Element("estabelecimento");
            if (estab == null || string.IsNullOrEmpty((string)estab.Element("cnpj")))
                return "ERRO: estabelecimento sem CNPJ";
            if ((string)estab.Element("versaoXml") != "011")
                return "ERRO: versão do XML não suportada";
            XElement doc = raiz.Element(tipo);
            if (doc == null || string.IsNullOrEmpty((string)doc.Element("idDocSg")))
                return "ERRO: " + tipo.ToUpper() + " sem identificação";
            var produtos = doc.Element("produtos") == null ? new XElement[0] : doc.Element("produtos").Elements("xml.ProdutoXml").ToArray();
            if (produtos.Length == 0)
                return "ERRO: " + tipo.ToUpper() + " sem produtos";
            string id = (string)doc.Element("idDocSg");
            File.WriteAllText(Path.Combine(pasta, tipo.ToUpper() + "-" + id + ".xml"), documento, new UTF8Encoding(false));
            return tipo.ToUpper() + " " + id + " gravado: " + produtos.Length + " produto(s), valor " + (string)doc.Element("valor");
        }
    }
}
