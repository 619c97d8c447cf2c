using System;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Security.Cryptography.X509Certificates;
using System.Security.Cryptography.Xml;
using System.Text;
using System.Xml;
using MDFe_Util;
using Testes;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace MDFe_Util.Tests
{
    /// <summary>
    /// A test certificate (e-CNPJ style subject) in the user's store, made with openssl and imported
    /// with Mono's certmgr, and the tax authority's stand-in on 127.0.0.1:8090.
    /// </summary>
    public sealed class Ambiente : IDisposable
    {
        /// <summary>
        /// Used both as the CN prefix when the certificate is made and as the name the library and
        /// FindBySubjectName search for.
        /// </summary>
        public const string Certificado = "TRANSPORTADORA TESTE";
        public readonly string Pasta = Programa.NovaPasta();
        readonly Process sefaz;

        public Ambiente()
        {
            // Mono's key store loses an RSA key whose private exponent is a byte shorter than its modulus
            // (OpenSSL 3 often makes one): that certificate is taken out and another one made.
            for (int vez = 0; vez < 20 && !Instala(); vez++) Remove();
            // The nfe folder is where the download test places the NF-e file for the service to
            // return.
            Directory.CreateDirectory(Path.Combine(Pasta, "sefaz", "nfe"));
            sefaz = Programa.Inicia(Pasta, "SefazMDFe.exe", "8090 sefaz");
            // A fixed pause of 1.5 s lets the service start listening before the first call.
            System.Threading.Thread.Sleep(1500);
        }

        void Roda(string programa, string argumentos)
        {
            // Runs a tool in Pasta without the shell; standard output is read to the end before
            // WaitForExit, so a full pipe cannot hold the child.
            using (Process p = Process.Start(new ProcessStartInfo(programa, argumentos) { WorkingDirectory = Pasta, UseShellExecute = false, RedirectStandardOutput = true, RedirectStandardError = true }))
            {
                p.StandardOutput.ReadToEnd();
                p.WaitForExit();
            }
        }

        bool Instala()
        {
            // Self-signed RSA 2048 certificate and unencrypted key, with a CN of the name, a colon
            // and a 14-digit number; PegaDadosCertificado later returns these two parts as titular
            // and cnpj.
            Roda("openssl", "req -x509 -newkey rsa:2048 -keyout chave.pem -out cert.pem -days 365 -nodes -subj \"/CN=" + Certificado + ":12345678000195\"");
            // Packs the key and certificate into the PFX that certmgr imports with password teste,
            // with the key, certificate and MAC algorithms given explicitly.
            Roda("openssl", "pkcs12 -export -out cert.pfx -inkey chave.pem -in cert.pem -passout pass:teste -keypbe PBE-SHA1-3DES -certpbe PBE-SHA1-3DES -macalg sha1");
            Roda("certmgr", "-importKey -c -p teste My cert.pfx");
            var loja = new X509Store(StoreName.My, StoreLocation.CurrentUser);
            loja.Open(OpenFlags.ReadWrite);
            loja.Add(new X509Certificate2(Path.Combine(Pasta, "cert.pem")));
            loja.Close();
            // The store is reopened read-only to check the outcome: success means at least one
            // certificate with this subject has a private key.
            loja = new X509Store(StoreName.My, StoreLocation.CurrentUser);
            loja.Open(OpenFlags.ReadOnly);
            try { return loja.Certificates.Find(X509FindType.FindBySubjectName, Certificado, false).Cast<X509Certificate2>().Any(c => c.HasPrivateKey); }
            finally { loja.Close(); }
        }

        public void Dispose()
        {
            // Kills the service only if it is still running, then removes the certificates.
            if (!sefaz.HasExited) sefaz.Kill();
            Remove();
        }

        void Remove()
        {
            var loja = new X509Store(StoreName.My, StoreLocation.CurrentUser);
            loja.Open(OpenFlags.ReadWrite);
            // Removal iterates over the collection returned by Find, not over the store's own
            // list.
            foreach (X509Certificate2 c in loja.Certificates.Find(X509FindType.FindBySubjectName, Certificado, false)) loja.Remove(c);
            loja.Close();
        }
    }

    /// <summary>
    /// The single shared Ambiente reaches every test through the constructor.
    /// </summary>
    public class MDFeUtilTests : IClassFixture<Ambiente>
    {
        readonly Ambiente ambiente;
        readonly MDFe_Util_Interface mdfe;

        public MDFeUtilTests(Ambiente ambiente)
        {
            this.ambiente = ambiente;
            // xUnit constructs the class once per test, so each test gets its own library
            // instance.
            mdfe = (MDFe_Util_Interface)CreateObject("MDFe_Util.Util");
        }

        /// <summary>What a COM client's CreateObject does: the class registered under the ProgId.</summary>
        static object CreateObject(string progId)
        {
            // Single throws unless exactly one type in the interface's assembly carries this
            // ProgId.
            Type classe = typeof(MDFe_Util_Interface).Assembly.GetTypes()
                .Single(t => t.GetCustomAttributes(typeof(ProgIdAttribute), false).Cast<ProgIdAttribute>().Any(p => p.Value == progId));
            return Activator.CreateInstance(classe);
        }

        string Chave(string numero)
        {
            string msg, cDF, cDV, chave;
            // An empty code lets the library pick the 8-digit code; the key is returned only once
            // the call has answered 0.
            Assert.Equal(0, mdfe.CriaChaveDFe("35", "2026", "12", "12345678000195", "58", "1", numero, "1", "", out msg, out cDF, out cDV, out chave));
            return chave;
        }

        string Manifesto(string chave)
        {
            // The key's fields are reused: characters 25 to 33 are the 9-digit number, 35 to 42
            // the 8-digit code, and character 43 the check digit, made numeric by subtracting '0'.
            // For the key 35 2612 12345678000195 58 001 000000123 1 87654321 plus the digit, the
            // number is 123 and the code is 87654321.
            string ide = mdfe.ide(35, 2, 1, 58, 1, int.Parse(chave.Substring(25, 9)), int.Parse(chave.Substring(35, 8)), chave[43] - '0', 1, new DateTime(2026, 12, 15, 10, 30, 0), 1, "0", "Belvebex 1.0",
                "SP", "PR", mdfe.infMunCarrega("3550308", "SAO PAULO"), mdfe.infPercurso("SP"));
            string emit = mdfe.emit("12345678000195", "111111111111", "TRANSPORTADORA TESTE", "", "RUA A", "10", "", "CENTRO", "3550308", "SAO PAULO", "01001000", "SP", "", "");
            string rodo = mdfe.rodo("3.00", "12345678", "", mdfe.veicPrincipal("", "ABC1234", "5000", "10000", "", "", mdfe.condutor("JOSE DA SILVA", "12345678909")), "", "");
            string doc = mdfe.infDoc("4106902", "CURITIBA", "", "", mdfe.infNFe("35261212345678000195550010000000011000000010", ""), "");
            // One NF-e in the document group matches the quantity 1 passed to tot.
            return mdfe.MDFe("3.00", chave, ide, emit, rodo, doc, mdfe.tot(0, 0, 1, 0, 1500.5, "01", 1200), mdfe.lacres("L123"), mdfe.infAdic("", "CARGA SECA"));
        }

        [Fact]
        public void Utilitarios_de_texto_arquivo_e_base64()
        {
            int c; string msg, nome, versao, data, validade, urlVersao, urlData;
            Assert.StartsWith("MDFe_Util.dll 1.0.0.0", mdfe.Versao(out nome, out versao, out data, out validade, out urlVersao, out urlData));
            Assert.Equal("", validade);
            Assert.Equal("1.00", urlVersao);
            // Indenting uses two spaces; carriage returns are removed so the check holds under
            // either line-ending convention.
            Assert.Equal("<a>\n  <b>1</b>\n</a>", mdfe.IdentaXML("<a><b>1</b></a>", out c, out msg).Replace("\r", ""));
            Assert.Equal("<a><b>1</b></a>", mdfe.EliminaIdentacaoXML("<a>\n  <b>1</b>\n</a>", out c, out msg));
            // Malformed XML gives an empty string and code 1.
            Assert.Equal("", mdfe.IdentaXML("<a>", out c, out msg));
            Assert.Equal(1, c);
            // "Yefjbw==" is the four bytes 61 E7 E3 6F, so each character becomes one byte, as in
            // code page 1252, and not UTF-8, which would need six.
            Assert.Equal("Yefjbw==", mdfe.encodeBase64("ação", out c, out msg));
            Assert.Equal("ação", mdfe.decodeBase64("Yefjbw==", out c, out msg));
            // Invalid Base64 gives code 1.
            mdfe.decodeBase64("###", out c, out msg);
            Assert.Equal(1, c);
            string arquivo = Path.Combine(ambiente.Pasta, "ansi.txt");
            // The file is written in code page 1252, so the accented letter must come back intact
            // from the ANSI read.
            File.WriteAllBytes(arquivo, Encoding.GetEncoding(1252).GetBytes("São Paulo"));
            Assert.Equal("São Paulo", mdfe.LeArquivoANSI(arquivo, out c, out msg));
            Assert.Equal(Convert.ToBase64String(File.ReadAllBytes(arquivo)), mdfe.ConverteArquivoBase64(arquivo, out c, out msg));
            // A missing file gives code 2.
            mdfe.ConverteArquivoBase64(arquivo + ".x", out c, out msg);
            Assert.Equal(2, c);
        }

        [Fact]
        public void Chave_de_acesso_com_codigo_e_digito_verificador()
        {
            string msg, cDF, cDV, chave;
            Assert.Equal(0, mdfe.CriaChaveDFe("35", "2026", "12", "12345678000195", "58", "1", "123", "1", "87654321", out msg, out cDF, out cDV, out chave));
            // Fields in order: UF 35, year and month 2612, CNPJ, model 58, series 001, number
            // padded to 9, emission type 1, code 87654321, then the check digit.
            Assert.Equal("3526121234567800019558001000000123187654321" + cDV, chave);
            Assert.Equal(Digito(chave.Substring(0, 43)).ToString(), cDV);
            // With no code given, the generated one must be 8 digits long and sit at positions 35
            // to 42 of the key.
            Assert.Equal(0, mdfe.CriaChaveDFe("35", "26", "12", "12345678000195", "58", "1", "123", "1", "", out msg, out cDF, out cDV, out chave));
            Assert.Equal(8, cDF.Length);
            Assert.Equal(chave.Substring(35, 8), cDF);
            // A CNPJ with punctuation is refused with code 1.
            Assert.Equal(1, mdfe.CriaChaveDFe("35", "26", "12", "12.345.678/0001-95", "58", "1", "123", "1", "", out msg, out cDF, out cDV, out chave));
        }

        static int Digito(string n)
        {
            int soma = 0, peso = 2;
            // Weights run 2 through 9 from the rightmost digit, then start again at 2.
            for (int i = n.Length - 1; i >= 0; i--) { soma += (n[i] - '0') * peso; peso = peso == 9 ? 2 : peso + 1; }
            // A remainder of 0 or 1 gives digit 0; otherwise the digit is 11 minus the remainder.
            // For example, a sum of 101 has remainder 2 and gives 9.
            return soma % 11 < 2 ? 0 : 11 - soma % 11;
        }

        [Fact]
        public void Grupos_do_xml_omitem_opcionais_escapam_texto_e_formatam_numeros()
        {
            // pt-BR uses a comma as decimal separator; the expected strings still use a point, so
            // the formatting must not follow the thread culture.
            System.Threading.Thread.CurrentThread.CurrentCulture = new System.Globalization.CultureInfo("pt-BR");
            // Empty optional arguments produce no element, and &, < and > in text are escaped.
            Assert.Equal("<emit><CNPJ>1</CNPJ><IE>2</IE><xNome>A &amp; B &lt;C&gt;</xNome><enderEmit><xLgr>R</xLgr><nro>1</nro><xBairro>B</xBairro><cMun>3</cMun><xMun>M</xMun><UF>SP</UF></enderEmit></emit>",
                mdfe.emit("1", "2", "A & B <C>", "", "R", "1", "", "B", "3", "M", "", "SP", "", ""));
            Assert.Equal("<valePed><disp><CNPJForn>1</CNPJForn><CNPJPg>3</CNPJPg><nCompra>2</nCompra></disp></valePed>", mdfe.valePed("1", "2", "3"));
            // vCarga keeps two decimals and qCarga four, rounded: 10.12345 becomes 10.1235.
            Assert.Equal("<tot><qNFe>2</qNFe><vCarga>1234.50</vCarga><cUnid>01</cUnid><qCarga>10.1235</qCarga></tot>", mdfe.tot(0, 0, 2, 0, 1234.5, "01", 10.12345));
            Assert.Equal("<infNF><CNPJ>1</CNPJ><UF>SP</UF><nNF>5</nNF><serie>1</serie><dEmi>2026-12-01</dEmi><vNF>10.00</vNF></infNF>", mdfe.infNF("1", "SP", "5", "1", new DateTime(2026, 12, 1), 10, ""));
            Assert.Equal("", mdfe.infAdic("", ""));
            // The code 42 is zero-padded to 8 digits, and the date is written as ISO without a
            // time-zone offset.
            Assert.Contains("<cMDF>00000042</cMDF>", mdfe.ide(35, 2, 1, 58, 1, 1, 42, 0, 1, new DateTime(2026, 12, 15, 8, 5, 0), 1, "0", "v", "SP", "SP", "", ""));
            Assert.Contains("<dhEmi>2026-12-15T08:05:00</dhEmi>", mdfe.ide(35, 2, 1, 58, 1, 1, 42, 0, 1, new DateTime(2026, 12, 15, 8, 5, 0), 1, "0", "v", "SP", "SP", "", ""));
            // A date of 1899-12-30 counts as empty and produces no date element; an empty last
            // argument is omitted.
            Assert.Equal("<infModal versaoModal=\"3.00\"><ferrov><trem><xPref>P</xPref><xOri>A</xOri><xDest>B</xDest><qVag>2</qVag></trem></ferrov></infModal>",
                mdfe.ferrov("3.00", "P", new DateTime(1899, 12, 30), "A", "B", "2", ""));
            // With the first argument empty, the second becomes CNPJ, and tpProp 0 is still
            // written.
            Assert.Equal("<prop><CNPJ>9</CNPJ><RNTRC>1</RNTRC><xNome>N</xNome><tpProp>0</tpProp></prop>", mdfe.prop_v10a("", "9", "1", "N", "", "", 0));
            // Even with every group empty, the root carries the MDF-e namespace and infMDFe
            // carries the version and the given Id.
            Assert.StartsWith("<MDFe xmlns=\"http://www.portalfiscal.inf.br/mdfe\"><infMDFe versao=\"3.00\" Id=\"MDFe" + new string('1', 44) + "\">",
                mdfe.MDFe("3.00", "MDFe" + new string('1', 44), "", "", "", "", "", "", ""));
        }

        [Fact]
        public void Assinatura_com_o_certificado_da_loja_e_seus_dados()
        {
            int c; string msg;
            // Signs the element infMDFe, referenced through its Id attribute, with the store
            // certificate found by name.
            string assinado = mdfe.Assinar(Manifesto(Chave("7")), "infMDFe", "Id", Ambiente.Certificado, out c, out msg);
            Assert.Equal(0, c);
            var doc = new XmlDocument { PreserveWhitespace = true };
            doc.LoadXml(assinado);
            var verificador = new SignedXml(doc);
            verificador.LoadXml((XmlElement)doc.GetElementsByTagName("Signature", SignedXml.XmlDsigNamespaceUrl)[0]);
            Assert.True(verificador.CheckSignature());
            // The Signature element must follow infMDFe as its next sibling.
            Assert.Equal("infMDFe", doc.GetElementsByTagName("Signature", SignedXml.XmlDsigNamespaceUrl)[0].PreviousSibling.LocalName);

            string nome = Ambiente.Certificado, titular, cnpj, serie, emissor, inicio, fim;
            // The name is passed by ref; the out values split the CN into holder name and number,
            // and the issuer of a self-signed certificate contains that name.
            Assert.Equal(0, mdfe.PegaDadosCertificado(ref nome, out msg, out titular, out cnpj, out serie, out emissor, out inicio, out fim));
            Assert.Equal(Ambiente.Certificado, titular);
            Assert.Equal("12345678000195", cnpj);
            Assert.Contains(Ambiente.Certificado, emissor);

            mdfe.Assinar(Manifesto(Chave("7")), "infMDFe", "Id", "CERTIFICADO QUE NAO EXISTE", out c, out msg);
            // An unknown certificate gives code 3 from both Assinar and PegaDadosCertificado.
            Assert.Equal(3, c);
            nome = "CERTIFICADO QUE NAO EXISTE";
            Assert.Equal(3, mdfe.PegaDadosCertificado(ref nome, out msg, out titular, out cnpj, out serie, out emissor, out inicio, out fim));
        }

        [Fact]
        public void Validacao_pelo_xsd_conta_e_lista_os_erros()
        {
            string xsd = Path.Combine(Programa.Pasta, "mdfe.xsd"), msg, erros;
            int qtde;
            Assert.Equal(0, mdfe.ValidaXML(Manifesto(Chave("8")), xsd, out msg, out qtde, out erros));
            Assert.Equal(0, qtde);
            // Inserting an X after the "MDFe" prefix breaks only the Id value, so validation
            // returns 4 with one error that names Id.
            string semEmit = Manifesto(Chave("8")).Replace("MDFe35", "MDFeX35");
            Assert.Equal(4, mdfe.ValidaXML(semEmit, xsd, out msg, out qtde, out erros));
            Assert.Equal(1, qtde);
            Assert.Contains("Id", erros);
            // A missing schema file gives code 2.
            Assert.Equal(2, mdfe.ValidaXML(Manifesto(Chave("8")), xsd + ".x", out msg, out qtde, out erros));
        }

        [Fact]
        public void Validacao_recusa_o_documento_que_o_schema_nao_cobre_e_o_schema_que_nao_compila()
        {
            string xsd = Path.Combine(Programa.Pasta, "mdfe.xsd"), msg, erros;
            int qtde;
            string outro = Manifesto(Chave("8")).Replace("http://www.portalfiscal.inf.br/mdfe", "urn:outro");
            // A document in another namespace, or in none, is not covered by the schema and also
            // returns 4.
            Assert.Equal(4, mdfe.ValidaXML(outro, xsd, out msg, out qtde, out erros));
            Assert.NotEqual(0, qtde);
            Assert.Equal(4, mdfe.ValidaXML(Manifesto(Chave("8")).Replace(" xmlns=\"http://www.portalfiscal.inf.br/mdfe\"", ""), xsd, out msg, out qtde, out erros));

            string quebrado = Path.Combine(Programa.Pasta, "quebrado.xsd");
            // Swapping in an unknown base type makes the schema fail to compile: code 2, with a
            // message starting "Schema inválido".
            File.WriteAllText(quebrado, File.ReadAllText(xsd).Replace("base=\"xs:string\"", "base=\"xs:naoexiste\""));
            Assert.Equal(2, mdfe.ValidaXML(Manifesto(Chave("8")), quebrado, out msg, out qtde, out erros));
            Assert.StartsWith("Schema inválido", msg);
        }

        [Fact]
        public void Envio_autorizacao_eventos_e_consulta_nos_servicos()
        {
            string dados, ret, msg, tMed, dhRet, xObs, assinado, nRec, dhRec, prot, nProt, dhProt, nProtEv, dhEv;
            int cStat, res;
            Assert.Equal(107, mdfe.ConsultaWS("SVRS", "SP", 2, Ambiente.Certificado, "3.00", out dados, out ret, out msg, out tMed, out dhRet, out xObs, "", "", ""));

            string chave = Chave("9");
            // geraLoteMDFe signs the manifest; assinado holds the signed document that BuscaMDFe
            // later wraps into mdfeProc.
            string lote = mdfe.geraLoteMDFe("3.00", "1", Manifesto(chave), Ambiente.Certificado, out cStat, out msg, out assinado);
            Assert.Equal(0, cStat);
            // 103 means the lot was received; the receipt number comes back both as the return
            // value and in nRec.
            nRec = mdfe.EnviaMDFe("SVRS", Ambiente.Certificado, "3.00", lote, out dados, out ret, out cStat, out msg, out nRec, out dhRec, out tMed, "", "", "", "");
            Assert.Equal(103, cStat);
            // 100 is authorization: the result starts with mdfeProc and carries the same nProt
            // returned separately.
            string proc = mdfe.BuscaMDFe("SVRS", 2, Ambiente.Certificado, "3.00", nRec, assinado, out dados, out ret, out cStat, out msg, out prot, out nProt, out dhProt, "", "", "");
            Assert.Equal(100, cStat);
            Assert.StartsWith("<mdfeProc", proc);
            Assert.Contains("<nProt>" + nProt + "</nProt>", proc);
            Assert.Equal(100, mdfe.ConsultaMDFe("SVRS", 2, Ambiente.Certificado, "3.00", out dados, out ret, out msg, chave, "", "", ""));

            // Adding a driver is an event answered with 135, and the sent data holds the
            // evIncCondutorMDFe group.
            mdfe.IncCondutorMDFe("SVRS", 2, Ambiente.Certificado, "3.00", out dados, out ret, out res, out msg, chave, "98765432100", "MARIA SOUZA", "2026-12-15T11:00:00", 1, out nProtEv, out dhEv, "", "", "", "");
            Assert.Equal(135, res);
            Assert.Contains("<evIncCondutorMDFe>", dados);
            mdfe.EncerraMDFe("SVRS", 2, Ambiente.Certificado, "3.00", out dados, out ret, out res, out msg, chave, nProt, "2026-12-16", "41", "4106902", "2026-12-16T09:00:00", out nProtEv, out dhEv, "", "", "", "");
            Assert.Equal(135, res);
            // After closing, the query answers 132, and its reply still lists the added driver.
            Assert.Equal(132, mdfe.ConsultaMDFe("SVRS", 2, Ambiente.Certificado, "3.00", out dados, out ret, out msg, chave, "", "", ""));
            Assert.Contains("MARIA SOUZA", ret);
            mdfe.CancelaMDFe("SVRS", 2, Ambiente.Certificado, "3.00", out dados, out ret, out res, out msg, chave, nProt, "Viagem nao realizada", "2026-12-16T10:00:00", out nProtEv, out dhEv, "", "", "", "");
            // Cancelling a manifest that has already been closed gets 609.
            Assert.Equal(609, res);
        }

        [Fact]
        public void Documento_alterado_depois_de_assinado_e_recusado()
        {
            string dados, ret, msg, assinado, nRec, dhRec, tMed, prot, nProt, dhProt;
            int cStat;
            string lote = mdfe.geraLoteMDFe("3.00", "2", Manifesto(Chave("10")), Ambiente.Certificado, out cStat, out msg, out assinado);
            lote = lote.Replace("CARGA SECA", "CARGA VIVA");
            nRec = mdfe.EnviaMDFe("SVRS", Ambiente.Certificado, "3.00", lote, out dados, out ret, out cStat, out msg, out nRec, out dhRec, out tMed, "", "", "", "");
            Assert.Equal("", mdfe.BuscaMDFe("SVRS", 2, Ambiente.Certificado, "3.00", nRec, assinado, out dados, out ret, out cStat, out msg, out prot, out nProt, out dhProt, "", "", ""));
            Assert.Equal(297, cStat);
            // An unknown authorizer code is reported through msg.
            mdfe.ConsultaWS("XX", "SP", 2, Ambiente.Certificado, "3.00", out dados, out ret, out msg, out tMed, out dhRec, out prot, "", "", "");
            Assert.Contains("não cadastrado", msg);
        }

        [Fact]
        public void Download_da_nfe_pela_chave()
        {
            string chave = "35261212345678000195550010000000011000000010";
            File.WriteAllText(Path.Combine(ambiente.Pasta, "sefaz", "nfe", chave + ".xml"), "<NFe xmlns=\"http://www.portalfiscal.inf.br/nfe\"><infNFe Id=\"NFe" + chave + "\" /></NFe>");
            int res; string msg;
            Assert.Equal("<NFe xmlns=\"http://www.portalfiscal.inf.br/nfe\"><infNFe Id=\"NFe" + chave + "\" /></NFe>", mdfe.DownloadNFWeb(Ambiente.Certificado, chave, "12345678000195", out res, out msg, ""));
            // The stored document comes back unchanged, with code 139.
            Assert.Equal(139, res);
            // Changing the key so that no file matches gives 217.
            mdfe.DownloadNFWeb(Ambiente.Certificado, chave.Replace("0010", "0011"), "12345678000195", out res, out msg, "");
            Assert.Equal(217, res);
        }
    }
}
