/*
 * Checks the typed DataSet1: its tables, keys and relations, the generated Add, Find and Get
 * helpers, the constraints it enforces, the typed accessors with their null checks, row events,
 * and round trips through XML and BinaryFormatter. Notas builds the small set of related rows most
 * tests share. Preenche lets a row be added without the test naming every required column.
 */
using System;
using System.Data;
using System.IO;
using System.Linq;
using System.Runtime.Serialization.Formatters.Binary;
using Xunit;

namespace testeNFe.Tests
{
    public class DataSet1Tests
    {
        /// <summary>A required column left empty gets a plain value of its type.</summary>
        static T Preenche<T>(T linha) where T : DataRow
        {
            // Every column that disallows DBNull and is still null gets "" when it is a string, a
            // fixed DateTime when it is a date, and decimal 0 otherwise. The same row is returned
            // so the call can wrap NewXRow directly.
            foreach (DataColumn c in linha.Table.Columns)
                if (!c.AllowDBNull && linha.IsNull(c))
                    linha[c] = c.DataType == typeof(string) ? (object)"" : c.DataType == typeof(DateTime) ? (object)new DateTime(2026, 12, 1) : 0m;
            return linha;
        }

        /// <summary>A company, a customer, an invoice with two items and a second invoice for the same customer.</summary>
        static DataSet1 Notas()
        {
            var ds = new DataSet1();
            DataSet1.SIST_EMPRESARow empresa = Preenche(ds.SIST_EMPRESA.NewSIST_EMPRESARow());
            empresa.EMPRESA = 1; empresa.FILIAL = 1; empresa.FANTASIA = "BELVEBEX";
            ds.SIST_EMPRESA.AddSIST_EMPRESARow(empresa);
            // Not passed through Preenche; only CODIGO and NOME are set, and E_MAIL stays DBNull,
            // which Colunas_tipadas_e_seus_nulos relies on.
            DataSet1.SIST_CORRENTISTARow cliente = ds.SIST_CORRENTISTA.NewSIST_CORRENTISTARow();
            cliente.CODIGO = 500; cliente.NOME = "JOSE DA SILVA";
            ds.SIST_CORRENTISTA.AddSIST_CORRENTISTARow(cliente);
            // Notes 10 and 11 both belong to customer 500, so the customer has two child notes.
            foreach (decimal numero in new[] { 10m, 11m })
            {
                DataSet1.COML_NOTARow nota = Preenche(ds.COML_NOTA.NewCOML_NOTARow());
                nota.EMPRESA = 1; nota.FILIAL = 1; nota.NOTA_FISCAL = numero; nota.SERIE = "1"; nota.CLIENTE = 500; nota.VALOR_NOTA = 25.5m;
                ds.COML_NOTA.AddCOML_NOTARow(nota);
            }
            // Both items hang on note 10, and note 11 has none.
            foreach (string produto in new[] { "P001", "P002" })
            {
                DataSet1.COML_NOTA_ITENSRow item = Preenche(ds.COML_NOTA_ITENS.NewCOML_NOTA_ITENSRow());
                item.EMPRESA = 1; item.FILIAL = 1; item.NOTA_FISCAL = 10; item.SERIE = "1"; item.PRODUTO = produto; item.QTDE = 2;
                ds.COML_NOTA_ITENS.AddCOML_NOTA_ITENSRow(item);
            }
            return ds;
        }

        [Fact]
        public void Cria_as_quatro_tabelas_e_as_cinco_relacoes()
        {
            var ds = new DataSet1();
            // Tables are compared in the order the DataSet's Tables collection holds them.
            Assert.Equal(new[] { "COML_NOTA", "SIST_EMPRESA", "SIST_CORRENTISTA", "COML_NOTA_ITENS" }, ds.Tables.Cast<DataTable>().Select(t => t.TableName));
            // The COML_NOTA count of 199 is also the parameter count of the long AddCOML_NOTARow
            // overload picked in the next test.
            Assert.Equal(new[] { 199, 62, 55, 116 }, ds.Tables.Cast<DataTable>().Select(t => t.Columns.Count));
            Assert.Equal(5, ds.Relations.Count);
            Assert.Equal(new[] { "EMPRESA", "FILIAL", "NOTA_FISCAL", "SERIE" }, ds.COML_NOTA.PrimaryKey.Select(c => c.ColumnName));
            Assert.Same(ds.COML_NOTA.CLIENTEColumn, ds.Relations["COML_NOTA_CORRENTISTA_FK"].ChildColumns.Single());
            // This relation carries no foreign-key constraint, so it links rows for navigation
            // without rejecting any.
            Assert.Null(ds.Relations["COML_NOTA_SIST_CORRENTISTA"].ChildKeyConstraint);
            // Clone keeps the typed table class rather than a plain DataTable.
            Assert.IsType<DataSet1.COML_NOTA_ITENSDataTable>(ds.COML_NOTA_ITENS.Clone());
        }

        [Fact]
        public void Add_row_poe_cada_valor_na_sua_coluna()
        {
            var ds = new DataSet1();
            // Picks the overload that takes one argument per column out of the typed table's Add
            // methods.
            var metodo = typeof(DataSet1.COML_NOTADataTable).GetMethods().Single(m => m.Name == "AddCOML_NOTARow" && m.GetParameters().Length == 199);
            // Each argument is derived from its position: decimals get the index, strings "v" plus
            // the index, dates the base day plus that many days, and byte arrays one byte of the
            // index. Any other type is null. So parameter 2 gives NOTA_FISCAL 2, parameter 40
            // gives SERIE "v40", 197 gives MOEDA_FINANCEIRO and 198 gives ENVIO_EMAIL.
            object[] valores = metodo.GetParameters().Select((p, i) =>
                p.ParameterType == typeof(decimal) ? (object)(decimal)i : p.ParameterType == typeof(string) ? (object)("v" + i)
                : p.ParameterType == typeof(DateTime) ? (object)new DateTime(2026, 1, 1).AddDays(i) : p.ParameterType == typeof(byte[]) ? new byte[] { (byte)i } : null).ToArray();
            DataSet1.SIST_CORRENTISTARow cliente = ds.SIST_CORRENTISTA.NewSIST_CORRENTISTARow();
            cliente.CODIGO = 777;
            ds.SIST_CORRENTISTA.AddSIST_CORRENTISTARow(cliente);
            // Position 53 takes the parent customer row, and the overload copies its CODIGO 777
            // into CLIENTE.
            valores[53] = cliente;
            ds.SIST_EMPRESA.AddSIST_EMPRESARow(Preenche(ds.SIST_EMPRESA.NewSIST_EMPRESARow()));
            // The company is keyed 0/1 to match the company and branch the first two arguments
            // give the new note.
            var empresa = ds.SIST_EMPRESA[0]; empresa.EMPRESA = 0; empresa.FILIAL = 1;

            var nota = (DataSet1.COML_NOTARow)metodo.Invoke(ds.COML_NOTA, valores);

            Assert.Equal(777m, nota.CLIENTE);
            Assert.Equal(2m, nota.NOTA_FISCAL);
            Assert.Equal("v40", nota.SERIE);
            Assert.Equal(new DateTime(2026, 1, 1).AddDays(198), nota.ENVIO_EMAIL);
            Assert.Equal(197m, nota.MOEDA_FINANCEIRO);
            Assert.Same(cliente, nota.SIST_CORRENTISTARow);
        }

        [Fact]
        public void Encontra_pela_chave_e_navega_entre_nota_itens_cliente_e_empresa()
        {
            DataSet1 ds = Notas();
            // Arguments follow the primary key order checked above; a miss returns null rather
            // than throwing.
            DataSet1.COML_NOTARow nota = ds.COML_NOTA.FindByEMPRESAFILIALNOTA_FISCALSERIE(1, 1, 10, "1");
            Assert.Equal(new[] { "P001", "P002" }, nota.GetCOML_NOTA_ITENSRows().Select(i => i.PRODUTO));
            Assert.Same(nota, nota.GetCOML_NOTA_ITENSRows()[0].COML_NOTARowParent);
            Assert.Equal("JOSE DA SILVA", nota.SIST_CORRENTISTARow.NOME);
            Assert.Equal("BELVEBEX", nota.SIST_EMPRESARowParent.FANTASIA);
            Assert.Same(ds.SIST_EMPRESA.FindByEMPRESAFILIAL(1, 1), ds.COML_NOTA_ITENS[1].SIST_EMPRESARowParent);
            Assert.Equal(2, ds.SIST_CORRENTISTA.FindByCODIGO(500).GetCOML_NOTARows().Length);
            // Navigates the relation in the other direction the typed set offers; customer 500 is
            // the only match.
            Assert.Equal(500m, nota.GetSIST_CORRENTISTARows().Single().CODIGO);
            Assert.Null(ds.COML_NOTA.FindByEMPRESAFILIALNOTA_FISCALSERIE(1, 1, 12, "1"));
        }

        [Fact]
        public void Chaves_repetidas_e_itens_sem_nota_sao_recusados()
        {
            DataSet1 ds = Notas();
            DataSet1.COML_NOTARow repetida = Preenche(ds.COML_NOTA.NewCOML_NOTARow());
            repetida.EMPRESA = 1; repetida.FILIAL = 1; repetida.NOTA_FISCAL = 10; repetida.SERIE = "1"; repetida.CLIENTE = 500;
            // Same four key values as note 10, so the primary key's unique constraint rejects it.
            Assert.Throws<ConstraintException>(() => ds.COML_NOTA.AddCOML_NOTARow(repetida));
            DataSet1.COML_NOTA_ITENSRow solto = Preenche(ds.COML_NOTA_ITENS.NewCOML_NOTA_ITENSRow());
            solto.EMPRESA = 1; solto.FILIAL = 1; solto.NOTA_FISCAL = 99; solto.SERIE = "1";
            // No note 99 exists, so the foreign key to COML_NOTA refuses an item without its
            // parent.
            Assert.Throws<InvalidConstraintException>(() => ds.COML_NOTA_ITENS.AddCOML_NOTA_ITENSRow(solto));
            // An unfilled new row still has its required columns null.
            Assert.Throws<NoNullAllowedException>(() => ds.COML_NOTA.AddCOML_NOTARow(ds.COML_NOTA.NewCOML_NOTARow()));
        }

        [Fact]
        public void Colunas_tipadas_e_seus_nulos()
        {
            DataSet1.COML_NOTARow nota = Notas().COML_NOTA[0];
            nota.DATA_CANC = new DateTime(2026, 12, 2);
            Assert.False(nota.IsDATA_CANCNull());
            nota.SetDATA_CANCNull();
            Assert.True(nota.IsDATA_CANCNull());
            // Reading a typed column that holds DBNull throws StrongTypingException, so callers
            // test IsXNull first.
            Assert.Throws<StrongTypingException>(() => nota.DATA_CANC);
            Assert.True(nota.SIST_CORRENTISTARow.IsE_MAILNull());
            Assert.Throws<StrongTypingException>(() => nota.SIST_CORRENTISTARow.E_MAIL);
            Assert.Equal(25.5m, nota.VALOR_NOTA);
        }

        [Fact]
        public void Eventos_das_linhas_sao_disparados()
        {
            DataSet1 ds = Notas();
            var eventos = new System.Collections.Generic.List<string>();
            ds.COML_NOTA.COML_NOTARowChanged += (s, e) => eventos.Add("nota " + e.Action + " " + e.Row.NOTA_FISCAL);
            ds.SIST_CORRENTISTA.SIST_CORRENTISTARowDeleting += (s, e) => eventos.Add("cliente " + e.Action);
            ds.COML_NOTA_ITENS.COML_NOTA_ITENSRowChanging += (s, e) => eventos.Add("item " + e.Action);
            ds.COML_NOTA[1].VALOR_NOTA = 30;
            ds.SIST_CORRENTISTA[0].Delete();
            // Setting VALOR_NOTA on note 11 raises a Change event, and deleting the customer
            // raises Delete. Take(2) checks only these first two entries and leaves any later ones
            // unchecked.
            Assert.Equal(new[] { "nota Change 11", "cliente Delete" }, eventos.Take(2));
        }

        [Fact]
        public void Ida_e_volta_por_xml_e_por_serializacao()
        {
            DataSet1 ds = Notas();
            var xml = new StringWriter();
            // Writes data only; the new DataSet1 reads it back through its own typed schema, so
            // keys and relations work again after the load.
            ds.WriteXml(xml);
            var lido = new DataSet1();
            lido.ReadXml(new StringReader(xml.ToString()));
            Assert.Equal(2, lido.COML_NOTA.Count);
            Assert.Equal(2, lido.COML_NOTA.FindByEMPRESAFILIALNOTA_FISCALSERIE(1, 1, 10, "1").GetCOML_NOTA_ITENSRows().Length);

            var memoria = new MemoryStream();
            new BinaryFormatter().Serialize(memoria, ds);
            // Rewinds the stream; without this Deserialize would start at the end of the
            // serialized data.
            memoria.Position = 0;
            var copia = (DataSet1)new BinaryFormatter().Deserialize(memoria);
            Assert.Equal("JOSE DA SILVA", copia.COML_NOTA.FindByEMPRESAFILIALNOTA_FISCALSERIE(1, 1, 11, "1").SIST_CORRENTISTARow.NOME);
            Assert.Equal(5, copia.Relations.Count);
        }
    }
}
