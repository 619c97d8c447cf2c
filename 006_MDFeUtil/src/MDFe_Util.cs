/*
 * Util is the COM-visible class. Its builder methods return XML fragments as strings; callers nest
 * them through the _Grupo parameters and finally pass them to MDFe. geraLoteMDFe signs that
 * document and wraps it in enviMDFe for EnviaMDFe, and ValidaXML checks any text against a schema
 * file. CriaChaveDFe produces the 44-digit key used as the Id. The text helpers report through
 * cResultado and msgResultado, which Ok and Falha fill; Carrega parses every input with whitespace
 * preserved.
 */
using System;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;
using System.Security.Cryptography.X509Certificates;
using System.Security.Cryptography.Xml;
using System.Text;
using System.Xml;
using System.Xml.Schema;

namespace MDFe_Util
{
    /// <summary>
    /// The MDF-e library for COM clients: XML builders for the manifest's groups, the access key,
    /// signing with a certificate of the user's store, schema validation and the authoriser's web
    /// services, whose addresses come from MDFe_Util.urls.xml beside the library.
    /// Result codes: 0 success; 1 bad input or XML; 2 file not found; 3 certificate not found;
    /// 4 schema errors; 5 web service not reached or answer unreadable.
    /// </summary>
    [ComVisible(true)]
    [Guid("3f6c1a52-9b0e-4f7e-8d2a-5c1e7b9a0d41")]
    [ClassInterface(ClassInterfaceType.None)]
    [ProgId("MDFe_Util.Util")]
    public partial class Util : MDFe_Util_Interface
    {
        /// <summary>
        /// The default namespace of every root element built here, and the base of the WSDL
        /// namespaces in Chama.
        /// </summary>
        internal const string NsMDFe = "http://www.portalfiscal.inf.br/mdfe";
        /// <summary>
        /// Keeps decimals with "." and dates independent of the machine's culture.
        /// </summary>
        static readonly CultureInfo Inv = CultureInfo.InvariantCulture;

        #region Utilitários

        /// <summary>
        /// DLL_data is the file's last-write time, not a build date. The URL fields are the root
        /// attributes of the address table, or "" when the file is absent.
        /// </summary>
        public string Versao(out string DLL_nome, out string DLL_versao, out string DLL_data, out string DLL_dataValidade, out string URL_versao, out string URL_data)
        {
            string arquivo = typeof(Util).Assembly.Location;
            DLL_nome = Path.GetFileName(arquivo);
            DLL_versao = typeof(Util).Assembly.GetName().Version.ToString();
            DLL_data = File.GetLastWriteTime(arquivo).ToString("dd/MM/yyyy", Inv);
            // No validity date is kept by this library.
            DLL_dataValidade = "";
            XmlElement urls = Enderecos.Tabela();
            URL_versao = urls == null ? "" : urls.GetAttribute("versao");
            URL_data = urls == null ? "" : urls.GetAttribute("data");
            return DLL_nome + " " + DLL_versao + " de " + DLL_data + "; URLs " + URL_versao + " de " + URL_data;
        }

        public string IdentaXML(string txtXML, out int cResultado, out string msgResultado)
        {
            try
            {
                XmlDocument doc = Carrega(txtXML);
                var saida = new StringBuilder();
                // The output carries a declaration only when the input began with one.
                var ajustes = new XmlWriterSettings { Indent = true, OmitXmlDeclaration = doc.FirstChild.NodeType != XmlNodeType.XmlDeclaration };
                using (XmlWriter w = XmlWriter.Create(saida, ajustes)) doc.Save(w);
                return Ok(saida.ToString(), out cResultado, out msgResultado);
            }
            catch (XmlException e) { return Falha(1, "XML inválido: " + e.Message, out cResultado, out msgResultado); }
        }

        public string EliminaIdentacaoXML(string txtXML, out int cResultado, out string msgResultado)
        {
            try
            {
                // Without PreserveWhitespace, whitespace-only nodes between elements are dropped;
                // text inside elements is kept. OuterXml keeps a declaration if there was one.
                var doc = new XmlDocument { PreserveWhitespace = false };
                doc.LoadXml(txtXML);
                return Ok(doc.OuterXml, out cResultado, out msgResultado);
            }
            catch (XmlException e) { return Falha(1, "XML inválido: " + e.Message, out cResultado, out msgResultado); }
        }

        public string ConverteArquivoBase64(string NomeArquivo, out int cResultado, out string msgResultado)
        {
            if (!File.Exists(NomeArquivo)) return Falha(2, "Arquivo não encontrado: " + NomeArquivo, out cResultado, out msgResultado);
            // The file's bytes are encoded unchanged, whatever their text encoding.
            return Ok(Convert.ToBase64String(File.ReadAllBytes(NomeArquivo)), out cResultado, out msgResultado);
        }

        public string LeArquivoANSI(string nomeArquivo, out int cResultado, out string msgResultado)
        {
            if (!File.Exists(nomeArquivo)) return Falha(2, "Arquivo não encontrado: " + nomeArquivo, out cResultado, out msgResultado);
            return Ok(File.ReadAllText(nomeArquivo, Ansi), out cResultado, out msgResultado);
        }

        public string encodeBase64(string txtANSI, out int cResultado, out string msgResultado)
        {
            // A null input is treated as "" and gives "".
            return Ok(Convert.ToBase64String(Ansi.GetBytes(txtANSI ?? "")), out cResultado, out msgResultado);
        }

        public string decodeBase64(string txtBase64, out int cResultado, out string msgResultado)
        {
            // A FormatException from bad Base64 becomes code 1; the decoded bytes are read as code
            // page 1252.
            try { return Ok(Ansi.GetString(Convert.FromBase64String(txtBase64 ?? "")), out cResultado, out msgResultado); }
            catch (FormatException) { return Falha(1, "Texto não está em Base64", out cResultado, out msgResultado); }
        }

        /// <summary>
        /// Code page 1252 maps one byte to one character, so LeArquivoANSI, encodeBase64 and
        /// decodeBase64 share the same text-to-byte view.
        /// </summary>
        static readonly Encoding Ansi = Encoding.GetEncoding(1252);

        static string Ok(string valor, out int cResultado, out string msgResultado)
        {
            cResultado = 0;
            msgResultado = "OK";
            return valor;
        }

        /// <summary>
        /// Failure always returns "", so callers must check cResultado, not the returned text.
        /// </summary>
        static string Falha(int codigo, string mensagem, out int cResultado, out string msgResultado)
        {
            cResultado = codigo;
            msgResultado = mensagem;
            return "";
        }

        static XmlDocument Carrega(string xml)
        {
            // Keeping whitespace means the text serialized after signing has the same whitespace
            // that was digested.
            var doc = new XmlDocument { PreserveWhitespace = true };
            doc.LoadXml(xml);
            return doc;
        }

        #endregion

        #region Chave de acesso

        /// <summary>
        /// Every part must be digits, and the first eight must be non-empty. codigoSeguranca may be
        /// null or empty, in which case a random cDF is drawn. Widths are 2+2+2+14+2+3+9+1+8 = 43.
        /// A part longer than its width breaks the count and returns 1, except Ano, whose last two
        /// digits are kept.
        /// </summary>
        public int CriaChaveDFe(string cUF, string Ano, string Mes, string CNPJ, string modelo, string serie, string numero, string tpEmis, string codigoSeguranca, out string msgResultado, out string cDF, out string cDV, out string chave)
        {
            cDF = cDV = chave = "";
            string[] partes = { cUF, Ano, Mes, CNPJ, modelo, serie, numero, tpEmis, codigoSeguranca ?? "" };
            // An empty or null codigoSeguranca passes, because All is true on an empty string and
            // Take(8) excludes that part.
            if (partes.Any(p => p == null || !p.All(char.IsDigit)) || partes.Take(8).Any(p => p.Length == 0))
            {
                msgResultado = "Informe somente números em todas as partes da chave";
                return 1;
            }
            // Random.Next's upper bound is exclusive, so the random code lies between 1 and
            // 99999998, padded to 8 digits.
            cDF = codigoSeguranca.Length > 0 ? codigoSeguranca.PadLeft(8, '0') : new Random().Next(1, 99999999).ToString("D8");
            // Example: Ano "2024" pads to itself and keeps "24". tpEmis is not padded, so it must
            // be one digit for the length to come out at 43.
            string semDV = cUF.PadLeft(2, '0') + Ano.PadLeft(2, '0').Substring(Ano.PadLeft(2, '0').Length - 2) + Mes.PadLeft(2, '0')
                + CNPJ.PadLeft(14, '0') + modelo.PadLeft(2, '0') + serie.PadLeft(3, '0') + numero.PadLeft(9, '0') + tpEmis + cDF;
            if (semDV.Length != 43)
            {
                msgResultado = "Partes da chave com tamanho inválido";
                cDF = "";
                return 1;
            }
            cDV = DigitoVerificador(semDV).ToString();
            chave = semDV + cDV;
            msgResultado = "Chave gerada";
            return 0;
        }

        /// <summary>Modulus 11 with weights 2 to 9 from the right; remainders 0 and 1 give 0.</summary>
        internal static int DigitoVerificador(string numeros)
        {
            int soma = 0, peso = 2;
            for (int i = numeros.Length - 1; i >= 0; i--)
            {
                soma += (numeros[i] - '0') * peso;
                peso = peso == 9 ? 2 : peso + 1;
            }
            int resto = soma % 11;
            // Example "12": 2×2 + 1×3 = 7, remainder 7, so the digit is 11 − 7 = 4. Remainders 0
            // and 1 both give 0. Weights restart at 2 after 9.
            return resto < 2 ? 0 : 11 - resto;
        }

        #endregion

        #region Grupos do XML

        static string Esc(string valor)
        {
            // "&" is replaced first so the entities added by the later replacements are not
            // escaped twice. Null gives "".
            return (valor ?? "").Replace("&", "&amp;").Replace("<", "&lt;").Replace(">", "&gt;").Replace("\"", "&quot;").Replace("'", "&#39;");
        }

        /// <summary>
        /// T always writes the element, even when empty; Opc leaves it out for null or "".
        /// </summary>
        static string T(string tag, string valor) { return "<" + tag + ">" + Esc(valor) + "</" + tag + ">"; }
        static string T(string tag, int valor) { return T(tag, valor.ToString(Inv)); }
        static string Opc(string tag, string valor) { return string.IsNullOrEmpty(valor) ? "" : T(tag, valor); }
        /// <summary>
        /// Example: Num(1234.5, 2) gives "1234.50" and Num(10, 4) gives "10.0000", with no
        /// thousands separators.
        /// </summary>
        static string Num(double valor, int casas) { return valor.ToString("0." + new string('0', casas), Inv); }
        static string Data(DateTime d) { return d.ToString("yyyy-MM-dd", Inv); }
        /// <summary>
        /// No time-zone offset is written.
        /// </summary>
        static string DataHora(DateTime d) { return d.ToString("yyyy-MM-ddTHH:mm:ss", Inv); }
        /// <summary>
        /// string.Concat treats null pieces as empty, so an absent optional group may be passed as
        /// null or "".
        /// </summary>
        static string G(string tag, params string[] conteudo) { return "<" + tag + ">" + string.Concat(conteudo) + "</" + tag + ">"; }
        static string Modal(string versao, string conteudo) { return "<infModal versaoModal=\"" + Esc(versao) + "\">" + conteudo + "</infModal>"; }

        public string ide(int _cUF, int _tpAmb, int _tpEmit, int _mod, int _serie, int _nMDF, int _cMDF, int _cDV, int _modal, DateTime _dhEmi, int _tpEmis, string _procEmi, string _verProc, string _UFIni, string _UFFim, string _infMunCarrega_Grupo, string _infPercurso_Grupo_Opc)
        {
            // Elements appear in parameter order, which is the order the schema sees. cMDF is
            // zero-padded to 8 digits. The two groups are inserted as given.
            return G("ide", T("cUF", _cUF), T("tpAmb", _tpAmb), T("tpEmit", _tpEmit), T("mod", _mod), T("serie", _serie), T("nMDF", _nMDF),
                T("cMDF", _cMDF.ToString("D8", Inv)), T("cDV", _cDV), T("modal", _modal), T("dhEmi", DataHora(_dhEmi)), T("tpEmis", _tpEmis),
                T("procEmi", _procEmi), T("verProc", _verProc), T("UFIni", _UFIni), T("UFFim", _UFFim), _infMunCarrega_Grupo, _infPercurso_Grupo_Opc);
        }

        public string infMunCarrega(string _cMunCarrega, string _xMunCarrega) { return G("infMunCarrega", T("cMunCarrega", _cMunCarrega), T("xMunCarrega", _xMunCarrega)); }

        public string infPercurso(string _UFPer) { return G("infPercurso", T("UFPer", _UFPer)); }

        public string emit(string _CNPJ, string _IE, string _xNome, string _xFant_Opc, string _xLgr, string _nro, string _xCpl_Opc, string _xBairro, string _cMun, string _xMun, string _CEP_Opc, string _UF, string _fone_Opc, string _email_Opc)
        {
            return G("emit", T("CNPJ", _CNPJ), T("IE", _IE), T("xNome", _xNome), Opc("xFant", _xFant_Opc),
                G("enderEmit", T("xLgr", _xLgr), T("nro", _nro), Opc("xCpl", _xCpl_Opc), T("xBairro", _xBairro), T("cMun", _cMun), T("xMun", _xMun),
                    Opc("CEP", _CEP_Opc), T("UF", _UF), Opc("fone", _fone_Opc), Opc("email", _email_Opc)));
        }

        public string valePed(string _CNPJForn, string _nCompra, string _CNPJPg_Opc)
        {
            // CNPJPg is placed before nCompra whatever the parameter order.
            return G("valePed", G("disp", T("CNPJForn", _CNPJForn), Opc("CNPJPg", _CNPJPg_Opc), T("nCompra", _nCompra)));
        }

        public string prop(string _RNTRC) { return G("prop", T("RNTRC", _RNTRC)); }

        public string veicReboque(string _cInt_Opc, string _placa, string _tara, string _capKG, string _capM3_Opc, string _prop_Grupo_Opc)
        {
            return G("veicReboque", Opc("cInt", _cInt_Opc), T("placa", _placa), T("tara", _tara), T("capKG", _capKG), Opc("capM3", _capM3_Opc), _prop_Grupo_Opc);
        }

        public string veicPrincipal(string _cInt_Opc, string _placa, string _tara, string _capKG_Opc, string _capM3_Opc, string _prop_Grupo_Opc, string _condutor_Grupo)
        {
            return G("veicPrincipal", Opc("cInt", _cInt_Opc), T("placa", _placa), T("tara", _tara), Opc("capKG", _capKG_Opc), Opc("capM3", _capM3_Opc), _prop_Grupo_Opc, _condutor_Grupo);
        }

        public string condutor(string _xNome, string _CPF) { return G("condutor", T("xNome", _xNome), T("CPF", _CPF)); }

        public string rodo(string _versaoModal, string _RNTRC_Opc, string _CIOT_Opc, string _veicPrincipal_Grupo, string _veicReboque_Grupo_Opc, string valePed_Grupo_Opc)
        {
            // Returns the modal already wrapped in infModal, ready for MDFe's _infModal_Grupo.
            return Modal(_versaoModal, G("rodo", Opc("RNTRC", _RNTRC_Opc), Opc("CIOT", _CIOT_Opc), _veicPrincipal_Grupo, _veicReboque_Grupo_Opc, valePed_Grupo_Opc));
        }

        public string infNF(string _CNPJ, string _UF, string _nNF, string _serie, DateTime _dEmi, double _vNF, string _PIN_Opc)
        {
            // Each old-signature method passes "" as infUnidTransp, so its element is the same as
            // the new one without transport units.
            return infNFNovo(_CNPJ, _UF, _nNF, _serie, _dEmi, _vNF, _PIN_Opc, "");
        }

        public string infNFe(string _chNFe, string _SegCodBarra_Opc) { return infNFeNovo(_chNFe, _SegCodBarra_Opc, ""); }

        public string infCT(string _nCT, string _serie, string _subser_Opc, DateTime _dEmi, double _vCarga) { return infCTNovo(_nCT, _serie, _subser_Opc, _dEmi, _vCarga, ""); }

        public string infCTe(string _chCTe, string _SegCodBarra_Opc) { return infCTeNovo(_chCTe, _SegCodBarra_Opc, ""); }

        public string infNFNovo(string _CNPJ, string _UF, string _nNF, string _serie, DateTime _dEmi, double _vNF, string _PIN_Opc, string _infUnidTransp_Opc)
        {
            return G("infNF", T("CNPJ", _CNPJ), T("UF", _UF), T("nNF", _nNF), T("serie", _serie), T("dEmi", Data(_dEmi)), T("vNF", Num(_vNF, 2)), Opc("PIN", _PIN_Opc), _infUnidTransp_Opc);
        }

        public string infNFeNovo(string _chNFe, string _SegCodBarra_Opc, string _infUnidTransp_Opc)
        {
            return G("infNFe", T("chNFe", _chNFe), Opc("SegCodBarra", _SegCodBarra_Opc), _infUnidTransp_Opc);
        }

        public string infCTNovo(string _nCT, string _serie, string _subser_Opc, DateTime _dEmi, double _vCarga, string _infUnidTransp_Opc)
        {
            return G("infCT", T("nCT", _nCT), T("serie", _serie), Opc("subser", _subser_Opc), T("dEmi", Data(_dEmi)), T("vCarga", Num(_vCarga, 2)), _infUnidTransp_Opc);
        }

        public string infCTeNovo(string _chCTe, string _SegCodBarra_Opc, string _infUnidTransp_Opc)
        {
            return G("infCTe", T("chCTe", _chCTe), Opc("SegCodBarra", _SegCodBarra_Opc), _infUnidTransp_Opc);
        }

        public string infDoc(string _cMunDescarga, string _xMunDescarga, string _infCTe_Grupo_Opc, string _infCT_Grupo_Opc, string _infNFe_Grupo_Opc, string _infNF_Grupo_Opc)
        {
            // One infMunDescarga per call. Document groups go in the order CTe, CT, NFe, NF.
            return G("infDoc", G("infMunDescarga", T("cMunDescarga", _cMunDescarga), T("xMunDescarga", _xMunDescarga), _infCTe_Grupo_Opc, _infCT_Grupo_Opc, _infNFe_Grupo_Opc, _infNF_Grupo_Opc));
        }

        public string tot(int _qCTe, int _qCT, int _qNFe, int _qNF, double _vCarga, string _cUnid, double _qCarga)
        {
            // Each count is written only when positive. Example: (0, 0, 3, 0, 150, "01", 2.5)
            // gives qNFe 3, vCarga "150.00" and qCarga "2.5000".
            return G("tot", _qCTe > 0 ? T("qCTe", _qCTe) : "", _qCT > 0 ? T("qCT", _qCT) : "", _qNFe > 0 ? T("qNFe", _qNFe) : "", _qNF > 0 ? T("qNF", _qNF) : "",
                T("vCarga", Num(_vCarga, 2)), T("cUnid", _cUnid), T("qCarga", Num(_qCarga, 4)));
        }

        public string lacres(string _nLacre) { return G("lacres", T("nLacre", _nLacre)); }

        public string infAdic(string _infAdFisco_Opc, string _infCpl_Opc)
        {
            // With both texts empty the whole group is left out, not written as an empty element.
            if (string.IsNullOrEmpty(_infAdFisco_Opc) && string.IsNullOrEmpty(_infCpl_Opc)) return "";
            return G("infAdic", Opc("infAdFisco", _infAdFisco_Opc), Opc("infCpl", _infCpl_Opc));
        }

        /// <summary>The unsigned document; _Id is the 44-digit key, with or without its "MDFe" prefix.</summary>
        public string MDFe(string _versao, string _Id, string _ide_Grupo, string _emit_Grupo, string _infModal_Grupo, string _infDoc_Grupo, string _tot_Grupo, string _lacres_Grupo_Opc, string _infAdic_Grupo_Opc)
        {
            // Adds the "MDFe" prefix when missing; a null _Id becomes "MDFe". geraLoteMDFe later
            // signs by referencing this Id.
            string id = (_Id ?? "").StartsWith("MDFe") ? _Id : "MDFe" + _Id;
            return "<MDFe xmlns=\"" + NsMDFe + "\"><infMDFe versao=\"" + Esc(_versao) + "\" Id=\"" + Esc(id) + "\">"
                + _ide_Grupo + _emit_Grupo + _infModal_Grupo + _infDoc_Grupo + _tot_Grupo + _lacres_Grupo_Opc + _infAdic_Grupo_Opc + "</infMDFe></MDFe>";
        }

        public string aereo(string _versaoModal, string _nac, string _matr, string _nVoo, string _cAerEmb, string _cAerDes, DateTime _dVoo)
        {
            return Modal(_versaoModal, G("aereo", T("nac", _nac), T("matr", _matr), T("nVoo", _nVoo), T("cAerEmb", _cAerEmb), T("cAerDes", _cAerDes), T("dVoo", Data(_dVoo))));
        }

        public string vag(string _serie, string _nVag, string _nSeq_Opc, string _TU) { return G("vag", T("serie", _serie), T("nVag", _nVag), Opc("nSeq", _nSeq_Opc), T("TU", _TU)); }

        /// <summary>_dhTrem_Opc is left out when it is the empty OLE date (30/12/1899) or DateTime.MinValue.</summary>
        public string ferrov(string _versaoModal, string _xPref, DateTime _dhTrem_Opc, string _xOri, string _xDest, string _qVag, string _vag_Grupo_Opc)
        {
            // COM callers with no date send the OLE zero date, which is treated the same as
            // MinValue.
            bool semData = _dhTrem_Opc == DateTime.MinValue || _dhTrem_Opc == new DateTime(1899, 12, 30);
            return Modal(_versaoModal, G("ferrov", G("trem", T("xPref", _xPref), semData ? "" : T("dhTrem", DataHora(_dhTrem_Opc)), T("xOri", _xOri), T("xDest", _xDest), T("qVag", _qVag)), _vag_Grupo_Opc));
        }

        public string infTermCarreg(string _cTermCarreg) { return G("infTermCarreg", T("cTermCarreg", _cTermCarreg)); }

        public string infTermDescarreg(string _cTermDescarreg) { return G("infTermDescarreg", T("cTermDescarreg", _cTermDescarreg)); }

        public string infEmbComb(string _cEmbComb) { return G("infEmbComb", T("cEmbComb", _cEmbComb)); }

        public string aquav(string _versaoModal, string _CNPJAgeNav, string _tpEmb, string _cEmbar, string _nViag, string _cPrtEmb, string _cPrtDest, string _infTermCarreg_Grupo_Opc, string _infTermDescarreg_Grupo_Opc, string _infEmbCom_Grupo_Opc)
        {
            return Modal(_versaoModal, G("aquav", T("CNPJAgeNav", _CNPJAgeNav), T("tpEmb", _tpEmb), T("cEmbar", _cEmbar), T("nViag", _nViag), T("cPrtEmb", _cPrtEmb), T("cPrtDest", _cPrtDest),
                _infTermCarreg_Grupo_Opc, _infTermDescarreg_Grupo_Opc, _infEmbCom_Grupo_Opc));
        }

        public string infUnidTransp(string _tpUnidTransp, string _idUnidTransp, string _lacUnidTransp_Opc, string _infUnidCarga_Opc, string _qtdRat_Opc)
        {
            return G("infUnidTransp", T("tpUnidTransp", _tpUnidTransp), T("idUnidTransp", _idUnidTransp), _lacUnidTransp_Opc, _infUnidCarga_Opc, Opc("qtdRat", _qtdRat_Opc));
        }

        public string lacUnidTransp(string _nLacre) { return G("lacUnidTransp", T("nLacre", _nLacre)); }

        public string infUnidCarga(string _tpUnidCarga, string _idUnidCarga, string _lacUnidCarga_Opc, string _qtdRat_Opc)
        {
            return G("infUnidCarga", T("tpUnidCarga", _tpUnidCarga), T("idUnidCarga", _idUnidCarga), _lacUnidCarga_Opc, Opc("qtdRat", _qtdRat_Opc));
        }

        public string lacUnidCarga(string _nLacre) { return G("lacUnidCarga", T("nLacre", _nLacre)); }

        /// <summary>The owner of the new layout: CPF or CNPJ, whichever is given.</summary>
        public string prop_v10a(string _CPF, string _CNPJ, string _RNTRC, string _xNome, string _IE_Opc, string _UF_Opc, int _tpProp)
        {
            // CPF wins when both are given; when CPF is empty, CNPJ is written even if it is empty
            // too.
            return G("prop", string.IsNullOrEmpty(_CPF) ? T("CNPJ", _CNPJ) : T("CPF", _CPF), T("RNTRC", _RNTRC), T("xNome", _xNome), Opc("IE", _IE_Opc), Opc("UF", _UF_Opc), T("tpProp", _tpProp));
        }

        public string veicReboque_v10a(string _cInt_Opc, string _placa, string _tara, string _capKG, string _capM3_Opc, string _prop_Grupo_Opc, string tpCar, string UF)
        {
            // Same as veicReboque with tpCar and UF appended after the owner group.
            return G("veicReboque", Opc("cInt", _cInt_Opc), T("placa", _placa), T("tara", _tara), T("capKG", _capKG), Opc("capM3", _capM3_Opc), _prop_Grupo_Opc, T("tpCar", tpCar), T("UF", UF));
        }

        public string veicPrincipal_v10a(string _cInt_Opc, string _placa, string _tara, string _capKG_Opc, string _capM3_Opc, string _prop_Grupo_Opc, string _condutor_Grupo, string tpRod, string tpCar, string UF)
        {
            // Same as veicPrincipal with tpRod, tpCar and UF appended after the driver group.
            return G("veicPrincipal", Opc("cInt", _cInt_Opc), T("placa", _placa), T("tara", _tara), Opc("capKG", _capKG_Opc), Opc("capM3", _capM3_Opc), _prop_Grupo_Opc, _condutor_Grupo,
                T("tpRod", tpRod), T("tpCar", tpCar), T("UF", UF));
        }

        #endregion

        #region Certificado, assinatura e validação

        /// <summary>The certificate of the user's store whose subject holds the name, with its private key.</summary>
        internal static X509Certificate2 Certificado(string nome)
        {
            var loja = new X509Store(StoreName.My, StoreLocation.CurrentUser);
            loja.Open(OpenFlags.ReadOnly);
            try
            {
                // The first match in store order wins when several subjects contain the name. An
                // empty name selects the first certificate that has a private key.
                return loja.Certificates.Cast<X509Certificate2>().FirstOrDefault(c => c.HasPrivateKey
                    && (string.IsNullOrEmpty(nome) || c.Subject.IndexOf(nome, StringComparison.OrdinalIgnoreCase) >= 0));
            }
            finally { loja.Close(); }
        }

        /// <summary>
        /// When Nome is empty the chosen certificate's CN is written back into it, so the caller
        /// can reuse that name later.
        /// </summary>
        public int PegaDadosCertificado(ref string Nome, out string MsgResultado, out string Titular, out string CNPJ, out string NroSerie, out string Emissor, out string InicioValidade, out string FimValidade)
        {
            Titular = CNPJ = NroSerie = Emissor = InicioValidade = FimValidade = "";
            X509Certificate2 c = Certificado(Nome);
            if (c == null)
            {
                MsgResultado = "Certificado não encontrado: " + Nome;
                return 3;
            }
            // e-CNPJ: the subject's CN is "NAME:CNPJ".
            string cn = c.GetNameInfo(X509NameType.SimpleName, false);
            int doisPontos = cn.LastIndexOf(':');
            // Splits at the last colon. Example: "A:B:12" gives Titular "A:B" and CNPJ "12". With
            // no colon, or one at position 0, the whole CN is the holder and CNPJ is "".
            Titular = doisPontos > 0 ? cn.Substring(0, doisPontos) : cn;
            CNPJ = doisPontos > 0 ? cn.Substring(doisPontos + 1) : "";
            NroSerie = c.SerialNumber;
            Emissor = c.Issuer;
            // NotBefore and NotAfter are local times, formatted day-first.
            InicioValidade = c.NotBefore.ToString("dd/MM/yyyy HH:mm:ss", Inv);
            FimValidade = c.NotAfter.ToString("dd/MM/yyyy HH:mm:ss", Inv);
            if (string.IsNullOrEmpty(Nome)) Nome = cn;
            MsgResultado = "Certificado encontrado";
            return 0;
        }

        public string Assinar(string XMLString, string tagAssinatura, string Atributo, string NomeCertificado, out int cResultado, out string msgResultado)
        {
            XmlDocument doc;
            try { doc = Carrega(XMLString); }
            catch (XmlException e) { return Falha(1, "XML inválido: " + e.Message, out cResultado, out msgResultado); }
            X509Certificate2 c = Certificado(NomeCertificado);
            if (c == null) return Falha(3, "Certificado não encontrado: " + NomeCertificado, out cResultado, out msgResultado);
            // Only the first element with this tag is signed, and it must carry the attribute that
            // the reference points to.
            XmlElement alvo = doc.GetElementsByTagName(tagAssinatura).OfType<XmlElement>().FirstOrDefault();
            if (alvo == null || !alvo.HasAttribute(Atributo)) return Falha(1, "Tag " + tagAssinatura + " com o atributo " + Atributo + " não encontrada", out cResultado, out msgResultado);
            Assina(doc, alvo, Atributo, c);
            // The result keeps any declaration the input had.
            return Ok(doc.OuterXml, out cResultado, out msgResultado);
        }

        /// <summary>An enveloped XML signature (RSA-SHA1, C14N) of the element, placed after it.</summary>
        internal static void Assina(XmlDocument doc, XmlElement alvo, string atributo, X509Certificate2 c)
        {
            var assinatura = new SignedXml(doc) { SigningKey = c.PrivateKey };
            assinatura.SignedInfo.SignatureMethod = SignedXml.XmlDsigRSASHA1Url;
            // The reference points at the element's Id value. The enveloped transform excludes the
            // signature itself from the digest, then C14N canonicalizes.
            var referencia = new Reference("#" + alvo.GetAttribute(atributo)) { DigestMethod = SignedXml.XmlDsigSHA1Url };
            referencia.AddTransform(new XmlDsigEnvelopedSignatureTransform());
            referencia.AddTransform(new XmlDsigC14NTransform());
            assinatura.AddReference(referencia);
            var chave = new KeyInfo();
            chave.AddClause(new KeyInfoX509Data(c));
            assinatura.KeyInfo = chave;
            assinatura.ComputeSignature();
            // The signature is imported into doc and becomes the target's next sibling, so for
            // infMDFe it lands inside MDFe.
            alvo.ParentNode.InsertAfter(doc.ImportNode(assinatura.GetXml(), true), alvo);
        }

        public int ValidaXML(string XML, string XSD, out string msgResultado, out int qtdeErros, out string erroXML)
        {
            qtdeErros = 0;
            erroXML = "";
            if (!File.Exists(XSD))
            {
                msgResultado = "Arquivo de schema não encontrado: " + XSD;
                return 2;
            }
            var erros = new StringBuilder();
            int contados = 0;
            try
            {
                // Warnings count too: an element the schema doesn't declare (another namespace) is not valid.
                var ajustes = new XmlReaderSettings { ValidationType = ValidationType.Schema };
                ajustes.ValidationFlags |= XmlSchemaValidationFlags.ReportValidationWarnings;
                // XSD is a file path; a null target namespace takes the one declared in the
                // schema.
                ajustes.Schemas.Add(null, XSD);
                // The handler collects errors instead of letting them throw, so every schema error
                // and warning is counted and reading continues.
                ajustes.ValidationEventHandler += (s, e) => { contados++; erros.AppendLine(e.Message); };
                // Validation happens only as the reader advances, so the whole text is read.
                using (XmlReader r = XmlReader.Create(new StringReader(XML), ajustes)) while (r.Read()) { }
            }
            catch (XmlException e)
            {
                msgResultado = "XML inválido: " + e.Message;
                return 1;
            }
            catch (XmlSchemaException e)
            {
                msgResultado = "Schema inválido: " + e.Message;
                return 2;
            }
            qtdeErros = contados;
            erroXML = erros.ToString().TrimEnd();
            msgResultado = contados == 0 ? "XML válido" : "XML com " + contados + " erro(s) de schema";
            // Code 4 whenever at least one event was raised; erroXML lists one message per line.
            return contados == 0 ? 0 : 4;
        }

        public string geraLoteMDFe(string _versao, string _idLote, string _MDFe, string _NomeCertificado, out int _cStat, out string _msgResultado, out string _MDFeAssinado)
        {
            // Signs infMDFe by its Id; the signed text is returned in _MDFeAssinado for BuscaMDFe,
            // and any failure code passes through.
            _MDFeAssinado = Assinar(_MDFe, "infMDFe", "Id", _NomeCertificado, out _cStat, out _msgResultado);
            if (_cStat != 0) return "";
            string semDeclaracao = Carrega(_MDFeAssinado).DocumentElement.OuterXml;
            // The root is used without its declaration so it can be nested under enviMDFe after
            // idLote.
            return "<enviMDFe xmlns=\"" + NsMDFe + "\" versao=\"" + Esc(_versao) + "\">" + T("idLote", _idLote) + semDeclaracao + "</enviMDFe>";
        }

        #endregion
    }
}
