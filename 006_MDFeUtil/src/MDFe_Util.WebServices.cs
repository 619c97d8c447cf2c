/*
 * Calls the manifest authoriser's SOAP 1.2 services and maps each answer onto the COM methods' out
 * parameters. Each public method builds its request element as text and hands it to Chama. Chama
 * finds the address through Enderecos.Url, wraps the message in an envelope whose header carries
 * cUF and the version, and posts it with the client certificate and any proxy. It returns a
 * Resposta whose Campo reads answer fields by tag name. When no answer is obtained, Resposta.Erro
 * is set and callers report code 5; otherwise the answer's cStat is the result. Cancel, close and
 * add-driver events share Evento, which signs infEvento with Assinar before sending.
 */
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Net;
using System.Security.Cryptography.X509Certificates;
using System.Text;
using System.Xml;

namespace MDFe_Util
{
    /// <summary>
    /// The authorisers' web-service addresses, by siglaWS, environment (1 production,
    /// 2 homologation) and service, from MDFe_Util.urls.xml beside the library.
    /// </summary>
    internal static class Enderecos
    {
        /// <summary>
        /// Reads the file from disk again on every call, with no caching. Returns null when the
        /// file is not in the assembly's folder, and Url and Versao both treat that as "no data".
        /// </summary>
        public static XmlElement Tabela()
        {
            string arquivo = Path.Combine(Path.GetDirectoryName(typeof(Util).Assembly.Location), "MDFe_Util.urls.xml");
            if (!File.Exists(arquivo)) return null;
            var doc = new XmlDocument();
            doc.Load(arquivo);
            return doc.DocumentElement;
        }

        /// <summary>
        /// Scans every "ws" element at any depth and returns the first match, so the earlier of two
        /// duplicate entries wins. The sigla is compared case-insensitively, the environment as an
        /// invariant decimal string, and the service name exactly. For example, ("AN", 1,
        /// "NFeDownloadNF") matches an entry with sigla "an", ambiente "1" and that servico.
        /// Returns null when nothing matches.
        /// </summary>
        public static string Url(string siglaWS, int tipoAmbiente, string servico)
        {
            XmlElement tabela = Tabela();
            if (tabela == null) return null;
            foreach (XmlElement e in tabela.GetElementsByTagName("ws"))
                if (string.Equals(e.GetAttribute("sigla"), siglaWS, StringComparison.OrdinalIgnoreCase)
                    && e.GetAttribute("ambiente") == tipoAmbiente.ToString(CultureInfo.InvariantCulture) && e.GetAttribute("servico") == servico)
                    return e.GetAttribute("url");
            return null;
        }
    }

    public partial class Util
    {
        /// <summary>
        /// Maps state abbreviations, case-insensitively, to the two-digit codes sent as cUF in the
        /// SOAP header. Only ConsultaWS uses it; an unknown or null abbreviation leaves the
        /// header's cUF empty.
        /// </summary>
        static readonly Dictionary<string, string> CodigoUF = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase)
        {
            { "RO", "11" }, { "AC", "12" }, { "AM", "13" }, { "RR", "14" }, { "PA", "15" }, { "AP", "16" }, { "TO", "17" },
            { "MA", "21" }, { "PI", "22" }, { "CE", "23" }, { "RN", "24" }, { "PB", "25" }, { "PE", "26" }, { "AL", "27" },
            { "SE", "28" }, { "BA", "29" }, { "MG", "31" }, { "ES", "32" }, { "RJ", "33" }, { "SP", "35" }, { "PR", "41" },
            { "SC", "42" }, { "RS", "43" }, { "MS", "50" }, { "MT", "51" }, { "GO", "52" }, { "DF", "53" }
        };

        /// <summary>The answer of one call: the request sent, the raw answer and its content element.</summary>
        sealed class Resposta
        {
            /// <summary>
            /// Enviado holds the request element, not the envelope. Recebido first holds the raw
            /// answer and is then replaced by the content element's OuterXml. Both default to "" so
            /// callers can copy them even when Chama fails before sending.
            /// </summary>
            public string Enviado = "", Recebido = "";
            public XmlElement Retorno;
            public string Erro;
            public string Campo(string nome)
            {
                // Takes the first element with that name anywhere under Retorno, in document
                // order. So a top-level cStat is found before one nested deeper. Returns "" rather
                // than null when there is no content or no such element.
                XmlNode n = Retorno == null ? null : Retorno.GetElementsByTagName(nome).Cast<XmlNode>().FirstOrDefault();
                return n == null ? "" : n.InnerText;
            }
        }

        /// <summary>
        /// Sends the message as SOAP 1.2 to the service (its header carrying cUF and the version)
        /// through the proxy when one is given, and reads the element its body returns.
        /// </summary>
        static Resposta Chama(string siglaWS, int tipoAmbiente, string servico, string cUF, string versao, string mensagem, string nomeCertificado, string proxy, string usuario, string senha)
        {
            var r = new Resposta();
            string url = Enderecos.Url(siglaWS, tipoAmbiente, servico);
            // An address missing from the table becomes an error before any network call is made.
            if (url == null) { r.Erro = "Serviço " + servico + " não cadastrado para " + siglaWS + " no ambiente " + tipoAmbiente; return r; }
            // The namespace of both header and body depends on the service, e.g. NsMDFe +
            // "/wsdl/MDFeStatusServico".
            string ns = NsMDFe + "/wsdl/" + servico;
            r.Enviado = mensagem;
            // The message is inserted unescaped because it is already XML; the version is escaped
            // because it becomes element text.
            string envelope = "<?xml version=\"1.0\" encoding=\"utf-8\"?><soap12:Envelope xmlns:soap12=\"http://www.w3.org/2003/05/soap-envelope\">"
                + "<soap12:Header><mdfeCabecMsg xmlns=\"" + ns + "\"><cUF>" + cUF + "</cUF><versaoDados>" + Esc(versao) + "</versaoDados></mdfeCabecMsg></soap12:Header>"
                + "<soap12:Body><mdfeDadosMsg xmlns=\"" + ns + "\">" + mensagem + "</mdfeDadosMsg></soap12:Body></soap12:Envelope>";
            try
            {
                var pedido = (HttpWebRequest)WebRequest.Create(url);
                pedido.Method = "POST";
                pedido.ContentType = "application/soap+xml; charset=utf-8";
                // When no matching certificate exists the request goes out without one. A refusal
                // by the server then comes back as a WebException and is turned into Erro.
                X509Certificate2 c = Certificado(nomeCertificado);
                if (c != null) pedido.ClientCertificates.Add(c);
                // Proxy credentials are attached only when a user name is given; an empty proxy
                // leaves the default proxy in place.
                if (!string.IsNullOrEmpty(proxy))
                    pedido.Proxy = new WebProxy(proxy) { Credentials = string.IsNullOrEmpty(usuario) ? null : new NetworkCredential(usuario, senha) };
                byte[] corpo = Encoding.UTF8.GetBytes(envelope);
                // The body must be written before GetResponse. GetResponse throws WebException on
                // an error HTTP status, which the filter below catches.
                using (Stream s = pedido.GetRequestStream()) s.Write(corpo, 0, corpo.Length);
                using (var resposta = (HttpWebResponse)pedido.GetResponse())
                using (var leitor = new StreamReader(resposta.GetResponseStream(), Encoding.UTF8))
                    r.Recebido = leitor.ReadToEnd();
                var doc = new XmlDocument();
                doc.LoadXml(r.Recebido);
                // First() throws InvalidOperationException when the answer has no SOAP 1.2 Body,
                // which is why that exception is caught here.
                XmlNode corpoSoap = doc.GetElementsByTagName("Body", "http://www.w3.org/2003/05/soap-envelope").Cast<XmlNode>().First();
                // The Body's first child is the result wrapper, and its first element child is the
                // content that Campo reads. If there is none, Erro becomes "Resposta sem
                // conteúdo".
                r.Retorno = corpoSoap.FirstChild.ChildNodes.OfType<XmlElement>().FirstOrDefault();
                if (r.Retorno == null) r.Erro = "Resposta sem conteúdo";
                else r.Recebido = r.Retorno.OuterXml;
            }
            catch (Exception e) when (e is WebException || e is XmlException || e is InvalidOperationException)
            {
                r.Erro = "Não foi possível comunicar com o serviço " + servico + ": " + e.Message;
            }
            return r;
        }

        static string Ambiente(string xml)
        {
            // Carrega throws XmlException on malformed text, which EnviaMDFe catches. A document
            // without tpAmb gives "".
            XmlNode n = Carrega(xml).GetElementsByTagName("tpAmb").Cast<XmlNode>().FirstOrDefault();
            return n == null ? "" : n.InnerText;
        }

        public int ConsultaWS(string siglaWS, string siglaUF, int tipoAmbiente, String nomeCertificado, string versao, out string msgDados, out string msgRetWS, out string msgResultado, out string tMed, out string dhRetorno, out string xObs, string proxy, string usuario, string senha)
        {
            string cUF;
            // TryGetValue leaves cUF null on a miss; the call below replaces that null with "".
            CodigoUF.TryGetValue(siglaUF ?? "", out cUF);
            string pedido = "<consStatServMDFe xmlns=\"" + NsMDFe + "\" versao=\"" + Esc(versao) + "\">" + T("tpAmb", tipoAmbiente) + T("xServ", "STATUS") + "</consStatServMDFe>";
            Resposta r = Chama(siglaWS, tipoAmbiente, "MDFeStatusServico", cUF ?? "", versao, pedido, nomeCertificado, proxy, usuario, senha);
            msgDados = r.Enviado;
            msgRetWS = r.Recebido;
            tMed = r.Campo("tMed");
            dhRetorno = r.Campo("dhRetorno");
            xObs = r.Campo("xObs");
            // A transport error takes precedence over xMotivo. With no error, an answer lacking
            // cStat makes Campo return "", and int.Parse then throws FormatException to the
            // caller.
            msgResultado = r.Erro ?? r.Campo("xMotivo");
            return r.Erro != null ? 5 : int.Parse(r.Campo("cStat"), CultureInfo.InvariantCulture);
        }

        /// <summary>
        /// MDFe is the enviMDFe lot from geraLoteMDFe. The environment is taken from the lot's own
        /// tpAmb, and cUF from its first cUF element, which is the ide's. The receipt number is
        /// returned and also copied to nRec.
        /// </summary>
        public string EnviaMDFe(string siglaWS, String nomeCertificado, string versao, string MDFe, out string msgDados, out string msgRetWS, out int cStat, out string msgResultado, out string nRec, out string dhRecbto, out string tMed, string proxy, string usuario, string senha, string licenca)
        {
            nRec = dhRecbto = tMed = "";
            int ambiente;
            XmlDocument lote;
            try
            {
                lote = Carrega(MDFe);
                // A missing or non-numeric tpAmb leaves ambiente at 0. That normally matches no
                // table entry and ends as "não cadastrado".
                int.TryParse(Ambiente(MDFe), out ambiente);
            }
            catch (XmlException e)
            {
                msgDados = msgRetWS = "";
                cStat = 1;
                msgResultado = "XML inválido: " + e.Message;
                return "";
            }
            XmlNode cUF = lote.GetElementsByTagName("cUF").Cast<XmlNode>().FirstOrDefault();
            // OuterXml of the document element drops any XML declaration, so the lot can sit
            // inside mdfeDadosMsg.
            Resposta r = Chama(siglaWS, ambiente, "MDFeRecepcao", cUF == null ? "" : cUF.InnerText, versao, lote.DocumentElement.OuterXml, nomeCertificado, proxy, usuario, senha);
            msgDados = r.Enviado;
            msgRetWS = r.Recebido;
            cStat = r.Erro != null ? 5 : int.Parse(r.Campo("cStat"), CultureInfo.InvariantCulture);
            msgResultado = r.Erro ?? r.Campo("xMotivo");
            nRec = r.Campo("nRec");
            dhRecbto = r.Campo("dhRecbto");
            tMed = r.Campo("tMed");
            return nRec;
        }

        public string BuscaMDFe(string siglaWS, int tipoAmbiente, string nomeCertificado, string versao, string nroRecibo, string MDFeAssinado, out string msgDados, out string msgRetWS, out int cStat, out string msgResultado, out string protocolo, out string nroProtocolo, out string dhProtocolo, string proxy, string usuario, string senha)
        {
            protocolo = nroProtocolo = dhProtocolo = "";
            string pedido = "<consReciMDFe xmlns=\"" + NsMDFe + "\" versao=\"" + Esc(versao) + "\">" + T("tpAmb", tipoAmbiente) + T("nRec", nroRecibo) + "</consReciMDFe>";
            // The receipt query sends an empty cUF in the header.
            Resposta r = Chama(siglaWS, tipoAmbiente, "MDFeRetRecepcao", "", versao, pedido, nomeCertificado, proxy, usuario, senha);
            msgDados = r.Enviado;
            msgRetWS = r.Recebido;
            if (r.Erro != null)
            {
                cStat = 5;
                msgResultado = r.Erro;
                return "";
            }
            // Without protMDFe, e.g. while the lot is still being processed, the answer's own
            // lot-level cStat and xMotivo are reported.
            XmlElement prot = r.Retorno.GetElementsByTagName("protMDFe").OfType<XmlElement>().FirstOrDefault();
            if (prot == null)
            {
                cStat = int.Parse(r.Campo("cStat"), CultureInfo.InvariantCulture);
                msgResultado = r.Campo("xMotivo");
                return "";
            }
            // Reads only inside prot, so the lot-level cStat that appears earlier in the answer is
            // not picked up.
            Func<string, string> campo = nome => prot.GetElementsByTagName(nome).Cast<XmlNode>().Select(n => n.InnerText).FirstOrDefault() ?? "";
            cStat = int.Parse(campo("cStat"), CultureInfo.InvariantCulture);
            msgResultado = campo("xMotivo");
            protocolo = prot.OuterXml;
            nroProtocolo = campo("nProt");
            dhProtocolo = campo("dhRecbto");
            // Only status 100 builds the processed document; other statuses still return the
            // protocol fields but give "".
            if (cStat != 100) return "";
            // The signed manifest and its protocol are joined under mdfeProc. MDFeAssinado must be
            // the text returned by geraLoteMDFe.
            return "<mdfeProc xmlns=\"" + NsMDFe + "\" versao=\"" + Esc(versao) + "\">" + Carrega(MDFeAssinado).DocumentElement.OuterXml + protocolo + "</mdfeProc>";
        }

        public int ConsultaMDFe(string siglaWS, int tipoAmbiente, string nomeCertificado, string versao, out string msgDados, out string msgRetWS, out string msgResultado, string chaveMDFe, string proxy, string usuario, string senha)
        {
            string pedido = "<consSitMDFe xmlns=\"" + NsMDFe + "\" versao=\"" + Esc(versao) + "\">" + T("tpAmb", tipoAmbiente) + T("xServ", "CONSULTAR") + T("chMDFe", chaveMDFe) + "</consSitMDFe>";
            // The header's cUF comes from the first two digits of the key.
            Resposta r = Chama(siglaWS, tipoAmbiente, "MDFeConsulta", Cabeca(chaveMDFe), versao, pedido, nomeCertificado, proxy, usuario, senha);
            msgDados = r.Enviado;
            msgRetWS = r.Recebido;
            msgResultado = r.Erro ?? r.Campo("xMotivo");
            return r.Erro != null ? 5 : int.Parse(r.Campo("cStat"), CultureInfo.InvariantCulture);
        }

        /// <summary>
        /// Example: a key starting "35" gives "35". A null key or one shorter than two characters
        /// gives "".
        /// </summary>
        static string Cabeca(string chave) { return chave != null && chave.Length >= 2 ? chave.Substring(0, 2) : ""; }

        public string CancelaMDFe(string siglaWS, int tipoAmbiente, string nomeCertificado, string versao, out string msgDados, out string msgRetWS, out int resultado, out string msgResultado, string chaveMDFe, string nProtocolo, string justificativa, string dhEvento, out string nProtocoloCanc, out string dProtocoloCanc, string proxy, string usuario, string senha, string licenca)
        {
            string detalhe = "<evCancMDFe>" + T("descEvento", "Cancelamento") + T("nProt", nProtocolo) + T("xJust", justificativa) + "</evCancMDFe>";
            // Event type 110111 with sequence 1.
            return Evento(siglaWS, tipoAmbiente, nomeCertificado, versao, "110111", 1, chaveMDFe, dhEvento, detalhe, out msgDados, out msgRetWS, out resultado, out msgResultado, out nProtocoloCanc, out dProtocoloCanc, proxy, usuario, senha);
        }

        public string EncerraMDFe(string siglaWS, int tipoAmbiente, string nomeCertificado, string versao, out string msgDados, out string msgRetWS, out int resultado, out string msgResultado, string chaveMDFe, string nProtocolo, string dtEnc, string cUFEnc, string cMunEnc, string dhEvento, out string nProtocoloEnc, out string dProtocoloEnc, string proxy, string usuario, string senha, string licenca)
        {
            string detalhe = "<evEncMDFe>" + T("descEvento", "Encerramento") + T("nProt", nProtocolo) + T("dtEnc", dtEnc) + T("cUF", cUFEnc) + T("cMun", cMunEnc) + "</evEncMDFe>";
            // Event type 110112 with sequence 1. The closing state and municipality are written
            // into the event detail.
            return Evento(siglaWS, tipoAmbiente, nomeCertificado, versao, "110112", 1, chaveMDFe, dhEvento, detalhe, out msgDados, out msgRetWS, out resultado, out msgResultado, out nProtocoloEnc, out dProtocoloEnc, proxy, usuario, senha);
        }

        public string IncCondutorMDFe(string siglaWS, int tipoAmbiente, string nomeCertificado, string versao, out string msgDados, out string msgRetWS, out int resultado, out string msgResultado, string chaveMDFe, string CPF, string xNome, string dhEvento, int nSeq, out string nProtocoloInc, out string dProtocoloInc, string proxy, string usuario, string senha, string licenca)
        {
            string detalhe = "<evIncCondutorMDFe>" + T("descEvento", "Inclusao Condutor") + condutor(xNome, CPF) + "</evIncCondutorMDFe>";
            // Uses the condutor builder for the detail. The sequence comes from the caller because
            // one manifest can receive several drivers.
            return Evento(siglaWS, tipoAmbiente, nomeCertificado, versao, "110114", nSeq, chaveMDFe, dhEvento, detalhe, out msgDados, out msgRetWS, out resultado, out msgResultado, out nProtocoloInc, out dProtocoloInc, proxy, usuario, senha);
        }

        /// <summary>
        /// An event of the manifest: infEvento (Id "ID" + type + key + sequence), signed, sent to the
        /// event service; the answer's protocol and its date come back, with the event and its
        /// answer as the result.
        /// </summary>
        string Evento(string siglaWS, int tipoAmbiente, string nomeCertificado, string versao, string tpEvento, int nSeq, string chave, string dhEvento, string detalhe,
            out string msgDados, out string msgRetWS, out int resultado, out string msgResultado, out string nProtocolo, out string dProtocolo, string proxy, string usuario, string senha)
        {
            msgDados = msgRetWS = nProtocolo = dProtocolo = "";
            // Only the key's length is checked, not its digits.
            if (chave == null || chave.Length != 44)
            {
                resultado = 1;
                msgResultado = "Chave do MDF-e inválida";
                return "";
            }
            // Example: type "110111", a 44-digit key and nSeq 1 give "ID110111" + key + "01", 52
            // characters. An nSeq above 99 gives three digits.
            string id = "ID" + tpEvento + chave + nSeq.ToString("D2", CultureInfo.InvariantCulture);
            // cOrgao is the key's first two digits. CNPJ is key characters 6 to 19, matching the
            // cUF(2) + year-month(4) + CNPJ(14) layout that CriaChaveDFe builds.
            string evento = "<eventoMDFe xmlns=\"" + NsMDFe + "\" versao=\"" + Esc(versao) + "\"><infEvento Id=\"" + id + "\">" + T("cOrgao", Cabeca(chave)) + T("tpAmb", tipoAmbiente)
                + T("CNPJ", chave.Substring(6, 14)) + T("chMDFe", chave) + T("dhEvento", dhEvento) + T("tpEvento", tpEvento) + T("nSeqEvento", nSeq)
                + "<detEvento versaoEvento=\"" + Esc(versao) + "\">" + detalhe + "</detEvento></infEvento></eventoMDFe>";
            int cResultado;
            // Signing failures pass Assinar's code through unchanged: 1 for bad XML or a missing
            // Id, 3 for no certificate.
            string assinado = Assinar(evento, "infEvento", "Id", nomeCertificado, out cResultado, out msgResultado);
            if (cResultado != 0)
            {
                resultado = cResultado;
                return "";
            }
            // Reparsing and taking the root's OuterXml leaves out any declaration, so the event
            // can be embedded in the envelope and in procEventoMDFe.
            assinado = Carrega(assinado).DocumentElement.OuterXml;
            Resposta r = Chama(siglaWS, tipoAmbiente, "MDFeRecepcaoEvento", Cabeca(chave), versao, assinado, nomeCertificado, proxy, usuario, senha);
            msgDados = r.Enviado;
            msgRetWS = r.Recebido;
            if (r.Erro != null)
            {
                resultado = 5;
                msgResultado = r.Erro;
                return "";
            }
            resultado = int.Parse(r.Campo("cStat"), CultureInfo.InvariantCulture);
            msgResultado = r.Campo("xMotivo");
            nProtocolo = r.Campo("nProt");
            dProtocolo = r.Campo("dhRegEvento");
            // Joins the signed event with the answer's content element, which Chama left in
            // Recebido.
            return "<procEventoMDFe xmlns=\"" + NsMDFe + "\" versao=\"" + Esc(versao) + "\">" + assinado + r.Recebido + "</procEventoMDFe>";
        }

        /// <summary>The NF-e's XML by its key, from the national service, for the recipient CNPJ.</summary>
        public string DownloadNFWeb(string nomeCertificado, string chaveNFe, string CNPJ, out int resultado, out string msgResultado, string licenca)
        {
            // Always asks the production environment and the national "AN" entry, with header cUF
            // "91", fixed version "1.00" and no proxy.
            string pedido = "<downloadNFe xmlns=\"http://www.portalfiscal.inf.br/nfe\" versao=\"1.00\">" + T("tpAmb", 1) + T("xServ", "DOWNLOAD NFE") + T("CNPJ", CNPJ) + T("chNFe", chaveNFe) + "</downloadNFe>";
            Resposta r = Chama("AN", 1, "NFeDownloadNF", "91", "1.00", pedido, nomeCertificado, "", "", "");
            if (r.Erro != null)
            {
                resultado = 5;
                msgResultado = r.Erro;
                return "";
            }
            resultado = int.Parse(r.Campo("cStat"), CultureInfo.InvariantCulture);
            msgResultado = r.Campo("xMotivo");
            // Returns the inner XML of procNFe, or "" when the answer has none even though cStat
            // was read.
            XmlElement nfe = r.Retorno.GetElementsByTagName("procNFe").OfType<XmlElement>().FirstOrDefault();
            return nfe == null ? "" : nfe.InnerXml;
        }
    }
}
