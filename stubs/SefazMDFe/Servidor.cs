// Stand-in for the tax authority's MDF-e web services (status, reception, receipt result, query,
// events) and the national NF-e download, on http://127.0.0.1:<porta>/ws/<serviço>, SOAP 1.2.
// It checks each document's XML signature and its access key's check digit, authorises what passes,
// keeps the authorised manifests and their events in <pasta>/autorizados and answers with status
// codes, receipts and protocols. NF-e for download are read from <pasta>/nfe/<chave>.xml.
// Usage: SefazMDFe.exe porta pasta
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Net;
using System.Security.Cryptography.Xml;
using System.Text;
using System.Xml;

namespace SefazMDFe
{
    internal static class Servidor
    {
        const string Soap = "http://www.w3.org/2003/05/soap-envelope";
        const string Ns = "http://www.portalfiscal.inf.br/mdfe";
        static string pasta;
        static long protocolo = 135260000000000;
        static long recibo = 351000000000000;
        static readonly Dictionary<string, string> Recibos = new Dictionary<string, string>();
        /// <summary>Situation of each authorised manifest: 100 authorised, 101 cancelled, 132 closed.</summary>
        static readonly Dictionary<string, int> Situacao = new Dictionary<string, int>();

        private static void Main(string[] args)
        {
            pasta = args[1];
            Directory.CreateDirectory(Path.Combine(pasta, "autorizados"));
            var ouvinte = new HttpListener();
            ouvinte.Prefixes.Add("http://127.0.0.1:" + args[0] + "/ws/");
            ouvinte.Start();
            Console.WriteLine("Serviços MDF-e em http://127.0.0.1:" + args[0] + "/ws/");
            while (true)
            {
                HttpListenerContext ctx = ouvinte.GetContext();
                string servico = ctx.Request.Url.AbsolutePath.Substring(4);
                string resposta;
                try
                {
                    var doc = new XmlDocument { PreserveWhitespace = true };
                    doc.Load(ctx.Request.InputStream);
                    XmlElement dados = doc.GetElementsByTagName("mdfeDadosMsg").OfType<XmlElement>().First().ChildNodes.OfType<XmlElement>().First();
                    string cUF = doc.GetElementsByTagName("cUF").Cast<XmlNode>().Select(n => n.InnerText).FirstOrDefault() ?? "";
                    var pedido = new XmlDocument { PreserveWhitespace = true };
                    pedido.LoadXml(dados.OuterXml);
                    resposta = Atende(servico, pedido, cUF);
                }
                catch (Exception e)
                {
                    resposta = "<retErro xmlns=\"" + Ns + "\"><cStat>999</cStat><xMotivo>Rejeicao: " + Esc(e.Message) + "</xMotivo></retErro>";
                }
                string envelope = "<?xml version=\"1.0\" encoding=\"utf-8\"?><soap12:Envelope xmlns:soap12=\"" + Soap + "\"><soap12:Body><mdfeResultMsg xmlns=\""
                    + Ns + "/wsdl/" + servico + "\">" + resposta + "</mdfeResultMsg></soap12:Body></soap12:Envelope>";
                byte[] saida = Encoding.UTF8.GetBytes(envelope);
                ctx.Response.ContentType = "application/soap+xml; charset=utf-8";
                ctx.Response.OutputStream.Write(saida, 0, saida.Length);
                ctx.Response.Close();
            }
        }

        static string Esc(string s) { return (s ?? "").Replace("&", "&amp;").Replace("<", "&lt;").Replace(">", "&gt;"); }
        static string T(string tag, object valor) { return "<" + tag + ">" + Esc(Convert.ToString(valor, CultureInfo.InvariantCulture)) + "</" + tag + ">"; }
        static string Agora() { return DateTime.Now.ToString("yyyy-MM-ddTHH:mm:ss", CultureInfo.InvariantCulture); }
        static string Campo(XmlDocument d, string nome) { return d.GetElementsByTagName(nome).Cast<XmlNode>().Select(n => n.InnerText).FirstOrDefault() ?? ""; }

        static string Atende(string servico, XmlDocument pedido, string cUF)
        {
            string tpAmb = Campo(pedido, "tpAmb");
            switch (servico)
            {
                case "MDFeStatusServico":
                    return "<retConsStatServMDFe xmlns=\"" + Ns + "\" versao=\"3.00\">" + T("tpAmb", tpAmb) + T("verAplic", "SEFAZ-STANDIN") + T("cStat", 107)
                        + T("xMotivo", "Servico em Operacao") + T("cUF", cUF) + T("dhRecbto", Agora()) + T("tMed", 1) + "</retConsStatServMDFe>";
                case "MDFeRecepcao":
                    return Recepcao(pedido);
                case "MDFeRetRecepcao":
                    {
                        string prot;
                        if (!Recibos.TryGetValue(Campo(pedido, "nRec"), out prot))
                            return "<retConsReciMDFe xmlns=\"" + Ns + "\" versao=\"3.00\">" + T("tpAmb", tpAmb) + T("nRec", Campo(pedido, "nRec")) + T("cStat", 106) + T("xMotivo", "Lote nao localizado") + "</retConsReciMDFe>";
                        return "<retConsReciMDFe xmlns=\"" + Ns + "\" versao=\"3.00\">" + T("tpAmb", tpAmb) + T("verAplic", "SEFAZ-STANDIN") + T("nRec", Campo(pedido, "nRec"))
                            + T("cStat", 104) + T("xMotivo", "Lote processado") + prot + "</retConsReciMDFe>";
                    }
                case "MDFeConsulta":
                    {
                        string chave = Campo(pedido, "chMDFe");
                        int sit;
                        if (!Situacao.TryGetValue(chave, out sit))
                            return "<retConsSitMDFe xmlns=\"" + Ns + "\" versao=\"3.00\">" + T("tpAmb", tpAmb) + T("cStat", 217) + T("xMotivo", "Rejeicao: MDF-e nao consta na base de dados da SEFAZ") + "</retConsSitMDFe>";
                        string motivo = sit == 100 ? "Autorizado o uso do MDF-e" : sit == 101 ? "Cancelamento de MDF-e homologado" : "Encerramento de MDF-e homologado";
                        string eventos = string.Concat(Directory.GetFiles(Path.Combine(pasta, "autorizados"), chave + "-*.xml").OrderBy(f => f).Select(File.ReadAllText));
                        return "<retConsSitMDFe xmlns=\"" + Ns + "\" versao=\"3.00\">" + T("tpAmb", tpAmb) + T("cStat", sit) + T("xMotivo", motivo)
                            + File.ReadAllText(Path.Combine(pasta, "autorizados", chave + ".prot")) + eventos + "</retConsSitMDFe>";
                    }
                case "MDFeRecepcaoEvento":
                    return Evento(pedido);
                case "NFeDownloadNF":
                    {
                        string arquivo = Path.Combine(pasta, "nfe", Campo(pedido, "chNFe") + ".xml");
                        if (!File.Exists(arquivo))
                            return "<retDownloadNFe xmlns=\"http://www.portalfiscal.inf.br/nfe\" versao=\"1.00\">" + T("tpAmb", tpAmb) + T("cStat", 217) + T("xMotivo", "Rejeicao: NF-e nao consta na base de dados") + "</retDownloadNFe>";
                        return "<retDownloadNFe xmlns=\"http://www.portalfiscal.inf.br/nfe\" versao=\"1.00\">" + T("tpAmb", tpAmb) + T("cStat", 139) + T("xMotivo", "Pedido de Download processado")
                            + "<retNFe>" + T("chNFe", Campo(pedido, "chNFe")) + T("cStat", 140) + T("xMotivo", "Download disponibilizado") + "<procNFe>" + File.ReadAllText(arquivo) + "</procNFe></retNFe></retDownloadNFe>";
                    }
            }
            throw new ArgumentException("Servico desconhecido: " + servico);
        }

        /// <summary>Checks the signature of the element named by the signature's reference, with the key it carries.</summary>
        static bool AssinaturaConfere(XmlDocument doc, XmlElement assinado)
        {
            XmlElement sig = assinado.ParentNode.ChildNodes.OfType<XmlElement>().FirstOrDefault(e => e.LocalName == "Signature");
            if (sig == null) return false;
            var docSó = new XmlDocument { PreserveWhitespace = true };
            docSó.LoadXml(assinado.ParentNode.OuterXml);
            var verificador = new SignedXml(docSó);
            verificador.LoadXml((XmlElement)docSó.GetElementsByTagName("Signature", "http://www.w3.org/2000/09/xmldsig#")[0]);
            // Only the key carried inside the signature is used, so any key whose signature
            // matches passes here, whereas the tax authority also requires the signer's
            // certificate to be valid and to belong to the issuer.
            return verificador.CheckSignature();
        }

        static bool DigitoConfere(string chave)
        {
            if (chave.Length != 44 || !chave.All(char.IsDigit)) return false;
            int soma = 0, peso = 2;
            for (int i = 42; i >= 0; i--) { soma += (chave[i] - '0') * peso; peso = peso == 9 ? 2 : peso + 1; }
            int resto = soma % 11;
            return (resto < 2 ? 0 : 11 - resto) == chave[43] - '0';
        }

        static string Recepcao(XmlDocument lote)
        {
            string tpAmb = Campo(lote, "tpAmb");
            var prots = new StringBuilder();
            foreach (XmlElement inf in lote.GetElementsByTagName("infMDFe").OfType<XmlElement>().ToList())
            {
                string chave = inf.GetAttribute("Id").Replace("MDFe", "");
                int cStat;
                string motivo, nProt = "";
                // Only the signature, the check digit and duplicity are checked, while the tax
                // authority also validates the schema and many business rules, so a manifest it
                // would reject can be authorised by this stub.
                if (!AssinaturaConfere(lote, inf)) { cStat = 297; motivo = "Rejeicao: Assinatura difere do calculado"; }
                else if (!DigitoConfere(chave)) { cStat = 236; motivo = "Rejeicao: Chave de Acesso com digito verificador invalido"; }
                else if (Situacao.ContainsKey(chave)) { cStat = 204; motivo = "Rejeicao: Duplicidade de MDF-e"; }
                else { cStat = 100; motivo = "Autorizado o uso do MDF-e"; nProt = (++protocolo).ToString(CultureInfo.InvariantCulture); }
                string prot = "<protMDFe versao=\"3.00\"><infProt>" + T("tpAmb", tpAmb) + T("verAplic", "SEFAZ-STANDIN") + T("chMDFe", chave) + T("dhRecbto", Agora())
                    + (nProt.Length > 0 ? T("nProt", nProt) : "") + T("cStat", cStat) + T("xMotivo", motivo) + "</infProt></protMDFe>";
                if (cStat == 100)
                {
                    Situacao[chave] = 100;
                    File.WriteAllText(Path.Combine(pasta, "autorizados", chave + ".xml"), inf.ParentNode.OuterXml);
                    File.WriteAllText(Path.Combine(pasta, "autorizados", chave + ".prot"), prot);
                }
                prots.Append(prot);
            }
            string nRec = (++recibo).ToString(CultureInfo.InvariantCulture);
            Recibos[nRec] = prots.ToString();
            return "<retEnviMDFe xmlns=\"" + Ns + "\" versao=\"3.00\">" + T("tpAmb", tpAmb) + T("verAplic", "SEFAZ-STANDIN") + T("cStat", 103) + T("xMotivo", "Lote recebido com sucesso")
                + "<infRec>" + T("nRec", nRec) + T("dhRecbto", Agora()) + T("tMed", 1) + "</infRec></retEnviMDFe>";
        }

        static string Evento(XmlDocument evento)
        {
            XmlElement inf = evento.GetElementsByTagName("infEvento").OfType<XmlElement>().First();
            string chave = Campo(evento, "chMDFe"), tpEvento = Campo(evento, "tpEvento"), nSeq = Campo(evento, "nSeqEvento");
            int sit, cStat;
            string motivo, nProt = "";
            if (!AssinaturaConfere(evento, inf)) { cStat = 297; motivo = "Rejeicao: Assinatura difere do calculado"; }
            else if (!Situacao.TryGetValue(chave, out sit)) { cStat = 217; motivo = "Rejeicao: MDF-e nao consta na base de dados da SEFAZ"; }
            else if (sit == 101) { cStat = 218; motivo = "Rejeicao: MDF-e ja esta cancelado"; }
            else if (sit == 132) { cStat = 609; motivo = "Rejeicao: MDF-e ja esta encerrado"; }
            else if (tpEvento != "110111" && tpEvento != "110112" && tpEvento != "110114") { cStat = 490; motivo = "Rejeicao: Tipo de evento invalido"; }
            else
            {
                cStat = 135;
                motivo = "Evento registrado e vinculado a MDF-e";
                nProt = (++protocolo).ToString(CultureInfo.InvariantCulture);
                if (tpEvento == "110111") Situacao[chave] = 101;
                if (tpEvento == "110112") Situacao[chave] = 132;
            }
            string ret = "<retEventoMDFe versao=\"3.00\"><infEvento>" + T("tpAmb", Campo(evento, "tpAmb")) + T("verAplic", "SEFAZ-STANDIN") + T("cOrgao", Campo(evento, "cOrgao"))
                + T("cStat", cStat) + T("xMotivo", motivo) + T("chMDFe", chave) + T("tpEvento", tpEvento) + T("nSeqEvento", nSeq) + T("dhRegEvento", Agora())
                + (nProt.Length > 0 ? T("nProt", nProt) : "") + "</infEvento></retEventoMDFe>";
            if (cStat == 135)
                File.WriteAllText(Path.Combine(pasta, "autorizados", chave + "-" + tpEvento + "-" + nSeq + ".xml"),
                    "<procEventoMDFe versao=\"3.00\">" + evento.DocumentElement.OuterXml + ret + "</procEventoMDFe>");
            return ret.Replace("<retEventoMDFe ", "<retEventoMDFe xmlns=\"" + Ns + "\" ");
        }
    }
}
