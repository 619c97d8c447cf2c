using System;
using System.Diagnostics;
using System.IO;
using System.Linq;
using Testes;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace webservice.Tests
{
    /// <summary>The OPAF service stand-in on 127.0.0.1:8080, where parameter 959 points.</summary>
    public sealed class ServidorOpaf : IDisposable
    {
        /// <summary>
        /// Folder the service writes each received document into; every test empties it before
        /// running.
        /// </summary>
        public readonly string Recebidos;
        readonly Process servidor;

        public ServidorOpaf()
        {
            string pasta = Programa.NovaPasta();
            Recebidos = Path.Combine(pasta, "recebidos");
            servidor = Programa.Inicia(pasta, "WSOPaf.exe", "8080 recebidos");
            // A fixed 1.5 s pause for the service to start listening; no readiness check follows.
            System.Threading.Thread.Sleep(1500);
        }

        public void Dispose() { if (!servidor.HasExited) servidor.Kill(); }
    }

    public class WebserviceTests : IClassFixture<ServidorOpaf>
    {
        const string Ambiente = "-sBELVEBEX -u1 -e1 -f1";
        const string Retorno = @"H:\belvebex\Opaf\monitora\ONLINE\";
        readonly ServidorOpaf opaf;
        readonly string pasta;

        public WebserviceTests(ServidorOpaf opaf)
        {
            this.opaf = opaf;
            // xUnit builds a new instance per test, so the data is reloaded and leftover documents
            // removed each time. The folder may not exist yet when nothing has been received.
            Banco.CarregaDados();
            foreach (string f in Directory.Exists(opaf.Recebidos) ? Directory.GetFiles(opaf.Recebidos) : new string[0]) File.Delete(f);
            pasta = Programa.NovaPasta();
            Directory.CreateDirectory(Path.Combine(pasta, Retorno));
        }

        /// <summary>
        /// The number is padded to six digits, so 1 reads RM000001.R, the name also expected in
        /// coml_arquivo_ecf.
        /// </summary>
        string[] Remessa(int numero)
        {
            return File.ReadAllLines(Path.Combine(pasta, @"H:\Belvebex\Opaf\Monitora\Remessa\RM" + numero.ToString("D6") + ".R"));
        }

        [Fact]
        public void Inicio_mostra_empresa_e_versao_no_titulo()
        {
            Process p = Programa.Inicia(pasta, "webservice.exe", Ambiente);
            try
            {
                // ".*" in "Vers.*o" accepts the accented letter however the title encodes it.
                Assert.NotEmpty(Programa.Janela(@"^Cupom Fiscal - Web - BELVEBEX MATRIZ\(1/1\)\. Vers.*o 1\.0\.0$"));
            }
            finally { p.Kill(); }
        }

        [Fact]
        public void Sem_sessao_avisa_e_termina_sem_gerar_nada()
        {
            Process p = Programa.Inicia(pasta, "webservice.exe", "-u1 -e1 -f1 -c1001");
            Assert.Equal(1, Programa.ConfirmaAteTerminar(p));
            // Nothing at all is written at the top of the working folder, and no file is recorded
            // in the database.
            Assert.Empty(Directory.GetFiles(pasta));
            Assert.Equal("0", Banco.Valor("select count(*) from coml_arquivo_ecf"));
        }

        [Fact]
        public void Produtos_gera_a_remessa_de_precos_e_a_registra()
        {
            Process p = Programa.Inicia(pasta, "webservice.exe", Ambiente);
            try
            {
                Programa.Clica("^Produtos$");
                Programa.Confirma();
            }
            finally { p.Kill(); }

            // A header line, two lines per product (005 then 006) and a trailer make six lines in
            // all.
            string[] linhas = Remessa(1);
            Assert.Equal(6, linhas.Length);
            Assert.Matches(@"^00112345678000195REM\d{8}\d{6}0000011$", linhas[0]);
            Assert.Equal("005P001                CADERNO ALGEBRA                         UN CAPA DURA                     "
                + new string(' ', 60) + "A000T1700T0000000008500UF 0 N8471301200S", linhas[1]);
            Assert.Equal("006P001                999       0000000001250", linhas[2]);
            Assert.StartsWith("005P002                LIVRO ACAO & REACAO", linhas[3]);
            // Position 156 is where the tail of fixed-width fields follows the product's name
            // fields.
            Assert.Equal("A060F0000T0000000000250UF 0 N4901990000S", linhas[3].Substring(156));
            Assert.Equal("006P002                999       0000000000090", linhas[4]);
            // The trailer carries the count of lines between header and trailer: four here, three
            // in the payment-conditions file.
            Assert.Equal("0990000000004", linhas[5]);
            // A remittance made from the Produtos button is recorded with no order attached.
            Assert.Equal("RM000001.R", Banco.Valor("select arquivo from coml_arquivo_ecf where tipo_arquivo = 'REM' and codigo = 1 and pedido is null"));
        }

        [Fact]
        public void Condicoes_de_pagamento_geram_registros_009_e_024()
        {
            Process p = Programa.Inicia(pasta, "webservice.exe", Ambiente);
            try
            {
                Programa.Clica("^Condi.*es Pagto$");
                Programa.Confirma();
            }
            finally { p.Kill(); }

            string[] linhas = Remessa(1);
            Assert.Equal(new[]
            {
                "00901A VISTA                       A VISTA             DV999 S0000000010000NNNN",
                "00902CARTAO 30 DIAS                CARTAO 30 DIAS      CP999CS0000000000000SSSS",
                "0240007PARCELADO 3X                  0000000001000" + "30/60/90".PadRight(200)
                    + "0000000000000" + "0000000000200" + "0000000000500" + "0000000001000" + "003" + "02" + "SA",
                "0990000000003"
            }, linhas.Skip(1));
            Assert.Equal("1", Banco.Valor("select count(*) from coml_arquivo_ecf where arquivo = 'RM000001.R'"));
        }

        [Fact]
        public void Pedido_importa_o_retorno_gera_a_remessa_e_envia_o_dav()
        {
            // The return file holds a header (011), one item (012) and one payment (013); amounts
            // carry two implied decimals, so 0000000002575 becomes valor_pagar 25.75.
            File.WriteAllLines(Path.Combine(pasta, Retorno, "RT000005.S01"), new[]
            {
                "0110000000042    00077715122026" + new string(' ', 39) + "0000000002575" + new string(' ', 166) + "C"
                    + new string(' ', 93) + "500".PadRight(15) + "0000" + new string(' ', 143) + "1001".PadRight(15),
                "0120000000042" + new string(' ', 10) + "P001".PadRight(20) + "CADERNO ALGEBRA".PadRight(40) + "   0000000002000"
                    + "0000000001250" + new string(' ', 31) + "C",
                "01300000000420001" + new string(' ', 10) + "010000000002575" + "15122026"
            });
            // On Windows the folder's listing and the file read are one file.
            File.Copy(Path.Combine(pasta, Retorno, "RT000005.S01"), Path.Combine(pasta, Retorno + "RT000005.S01"));

            // -c1001 names order 1001, the one whose customer is 1001 in the header line above.
            Process p = Programa.Inicia(pasta, "webservice.exe", Ambiente + " -c1001 -xS -yD");
            Assert.Equal(1, Programa.ConfirmaAteTerminar(p, 90));

            Assert.Equal("500|25.75|777|1|1", Banco.Valor("select cliente||'|'||valor_pagar||'|'||numero_cupom||'|'||situacao||'|'||login from coml_cupom where sequencia = 42"));
            Assert.Equal("P001|2|25", Banco.Valor("select produto||'|'||qtde||'|'||valor_item from coml_cupom_itens where sequencia_cupom = 42"));
            Assert.Equal("01|25.75|15/12/2026", Banco.Valor("select forma_pagto||'|'||valor_pago||'|'||to_char(vencimento,'dd/mm/yyyy') from coml_cupom_forma_pagto where sequencia_cupom = 42"));
            Assert.Equal("RT000005.S01", Banco.Valor("select arquivo from coml_arquivo_ecf where tipo_arquivo = 'RET' and codigo = 5"));
            Assert.Equal("777|S", Banco.Valor("select cupom_fiscal||'|'||gerado_arquivo_ecf from coml_pedido where pedido = 1001"));

            string[] linhas = Remessa(1);
            Assert.Equal("003900       MARIA VENDAS                  A", linhas[1]);
            Assert.StartsWith("004500            12345678909   JOSE DA SILVA", linhas[2]);
            // The customer record has a fixed width of 886 characters.
            Assert.Equal(886, linhas[2].Length);
            Assert.Equal("0990000000006", linhas.Last());

            string dav = File.ReadAllText(Path.Combine(opaf.Recebidos, "DAV-1001.xml"));
            Assert.Contains("<cnpj>12345678000195</cnpj>", dav);
            Assert.Contains("<idDocSg>1001</idDocSg><titulo>PEDIDO</titulo><valor>25.75</valor>", dav);
            Assert.Contains("<cliente><id>500</id></cliente><vendedor><id>900</id></vendedor>", dav);
            // 25.75 split into three installments gives 8.58 each, 25.74 in total, so the third
            // installment takes the leftover cent: 25.75 − 17.16 = 8.59.
            Assert.Contains("<valor>8.58</valor><dataVencimento>15/01/2027</dataVencimento>", dav);
            Assert.Contains("<ordem>3</ordem><valor>8.59</valor><dataVencimento>15/03/2027</dataVencimento>", dav);
        }

        [Fact]
        public void Pedido_com_y_P_envia_a_pre_venda_sem_cliente()
        {
            Process p = Programa.Inicia(pasta, "webservice.exe", Ambiente + " -c1001 -yP");
            Assert.Equal(1, Programa.ConfirmaAteTerminar(p, 90));

            // With -yP the remittance has no 004 customer record, and the pre-sale document
            // carries neither a customer nor a financial section.
            Assert.DoesNotContain(Remessa(1), l => l.StartsWith("004"));
            string pv = File.ReadAllText(Path.Combine(opaf.Recebidos, "PV-1001.xml"));
            Assert.Contains("<pv><idDocSg>1001</idDocSg><identificacao>1001</identificacao>", pv);
            Assert.Contains("<tipoPrevenda>P</tipoPrevenda><taxaServico>0</taxaServico>", pv);
            Assert.DoesNotContain("<cliente>", pv);
            Assert.DoesNotContain("<financeiro>", pv);
        }
    }
}
