namespace webservice
{
    using System;
    using System.Collections.Generic;
    using System.ComponentModel;
    using System.Data;
    using System.Data.OracleClient;
    using System.Drawing;
    using System.IO;
    using System.Text;
    using System.Threading;
    using System.Windows.Forms;
    using webservice.WebReference;

    public class Form1 : Form
    {
        private string Sessao;
        private IContainer components;
        public string empresaAmbiente = "";
        private int _empresa = 0;
        private int _filial = 0;
        /// <summary>
        /// Overwritten from -u during load.
        /// </summary>
        private int _usuario = 0x19;
        private readonly ClasseBelvebex.ClasseBelvebex Classe = new ClasseBelvebex.ClasseBelvebex();
        public string filialAmbiente = "";
        private string ip_servidor = "";
        public string programaAmbiente = "";
        public string sessaoAmbiente = "";
        private string tituloPrograma = "";
        private Label label1;
        private Label label2;
        private Label label3;
        private Button bt_cond_pagto;
        private Button btProdutos;
        private TextBox tbNota;
        private TextBox tbXML;
        private PrincipalService web = new PrincipalService();
        public string usuarioAmbiente = "";
        public string v_codigo_pedido = "";
        /// <summary>
        /// Set from -x; "S" adds the financeiro block to a DAV.
        /// </summary>
        public string v_financeiro = "S";
        /// <summary>
        /// Set from -y; chooses between gerar_venda and gerar_prevenda.
        /// </summary>
        public string v_tipo_cupom = "D";

        public Form1()
        {
            this.InitializeComponent();
        }

        private void gerar_cond_pagto()
        {
            string str = string.Empty;
            string pstrQuery = string.Empty;
            int num = 0;
            string str3 = string.Empty;
            string str4 = string.Empty;
            string str5 = string.Empty;
            string str6 = string.Empty;
            // Next remittance number is the highest REM codigo plus one, padded to six digits: 41
            // gives "000042" and file RM000042.R. gerar_cond_pagto, gerar_produtos and
            // gerar_remessa share this counter. The number is taken only by the insert at the end,
            // so if that insert fails the next run reuses it.
            str3 = this.Classe.DBRetornaValor("\tselect lpad(to_char(nvl(max(codigo),0)+1),6,'0') from coml_arquivo_ecf  where empresa = " + this._empresa + " and filial = " + this._filial + " and tipo_arquivo = 'REM' and sequencia = 1");
            // FileInfo.Delete does nothing when the file is absent. After it, the appending writer
            // always starts from an empty file, even when the number is reused.
            new FileInfo(@"H:\Belvebex\Opaf\Monitora\Remessa\RM" + str3 + ".R").Delete();
            // This StreamWriter constructor writes UTF-8 without a BOM. Characters outside ASCII
            // take more than one byte, so byte widths can differ from the character widths padded
            // below.
            StreamWriter writer = new StreamWriter(@"H:\Belvebex\Opaf\Monitora\Remessa\RM" + str3 + ".R", true);
            try
            {
                OracleConnection cn = this.Classe.ConexaoBanco();
                OracleCommand command = this.Classe.ConexaoComando(" select " + "to_char(sysdate, 'ddmmyyyy') data_geracao" + ", rpad(a.cnpj,14,' ') cnpj" + ", to_char(sysdate, 'hh24miss') horario from sist_empresa a" + "  where a.empresa = " + this._empresa + " and a.filial = " + this._filial);
                command.Connection = cn;
                command.CommandType = CommandType.Text;
                try
                {
                    cn.Open();
                    OracleDataReader reader = command.ExecuteReader();
                    // Expects one sist_empresa row. With none, the header fields stay empty and
                    // the header line is shorter; with several, the last row wins.
                    while (reader.Read())
                    {
                        str4 = reader["data_geracao"].ToString();
                        str5 = reader["cnpj"].ToString();
                        str6 = reader["horario"].ToString();
                    }
                }
                catch (Exception exception)
                {
                    MessageBox.Show("Erro: " + exception);
                    command.Dispose();
                    cn.Dispose();
                    cn.Close();
                    writer.Close();
                    return;
                }
                command.Dispose();
                cn.Dispose();
                cn.Close();
                // Header: "001" + CNPJ(14) + "REM" + data_geracao(8) + horario(6) + "0000011", 41
                // characters when the fields are full. Date and time come from the database clock.
                str = "001" + str5 + "REM" + str4 + str6 + "0000011";
                writer.WriteLine(str);
                // 009 record. The Oracle lpad and rpad functions cut longer values to the width,
                // so a code of 123 becomes "12". rpad of a null gives null, which || treats as
                // empty, so a null column drops its position and shifts the rest. Money is in
                // cents: a limite_troco of 12.5 gives 0000000001250.
                pstrQuery = " select '009'||lpad(to_char(codigo),2,'0')||rpad(descricao,30,' ')|| rpad(descricao,20,' ')|| rpad(tipo,1,' ')||rpad(vista_prazo,1,' ')||999||rpad(nvl(tipo_tef,' '),1,' ')||rpad(ativo,1,' ')||lpad(to_char(nvl(limite_troco*100,0)),13,'0')||rpad(valida_credito,1,' ')||rpad(cliente_vinculado,1,' ')||rpad(cliente_cadastrado,1,' ')||rpad(cliente_ativo,1,' ') linha  from coml_cupom_cond_pagto  where empresa = " + this._empresa + " and filial = " + this._filial;
                cn = this.Classe.ConexaoBanco();
                command = this.Classe.ConexaoComando(pstrQuery);
                command.Connection = cn;
                command.CommandType = CommandType.Text;
                try
                {
                    cn.Open();
                    OracleDataReader reader2 = command.ExecuteReader();
                    while (reader2.Read())
                    {
                        str = reader2["linha"].ToString();
                        // The count covers body lines only; the header and trailer are not
                        // included.
                        num++;
                        writer.WriteLine(str);
                    }
                }
                catch (Exception exception2)
                {
                    MessageBox.Show("Erro: " + exception2);
                    command.Dispose();
                    cn.Dispose();
                    cn.Close();
                    writer.Close();
                    return;
                }
                command.Dispose();
                cn.Dispose();
                cn.Close();
                // 024 record. Each percentage is multiplied by 100 and written in 13 digits, so
                // 2.5 gives 0000000000250. prazos is padded to 200 characters. codigo_cond_pagto
                // is written in two digits like the 009 code.
                pstrQuery = " select '024'||lpad(to_char(codigo),4,'0')||rpad(descricao,30,' ')|| lpad(to_char(nvl(valor_minimo*100,0)),13,'0')||rpad(prazos,200,' ')|| lpad(to_char(nvl(perc_desc_padrao*100,0)),13,'0')||lpad(to_char(nvl(perc_acresc_padrao*100,0)),13,'0')||lpad(to_char(nvl(perc_desc_max_oper*100,0)),13,'0')||lpad(to_char(nvl(perc_desc_max_super*100,0)),13,'0')||lpad(to_char(limite_alter_dias),3,'0')||lpad(to_char(codigo_cond_pagto),2,'0')||tipo_juros||status linha  from coml_cupom_cond_pagto_det  where empresa = " + this._empresa + " and filial = " + this._filial;
                cn = this.Classe.ConexaoBanco();
                command = this.Classe.ConexaoComando(pstrQuery);
                command.Connection = cn;
                command.CommandType = CommandType.Text;
                try
                {
                    cn.Open();
                    OracleDataReader reader3 = command.ExecuteReader();
                    while (reader3.Read())
                    {
                        str = reader3["linha"].ToString();
                        num++;
                        writer.WriteLine(str);
                    }
                }
                catch (Exception exception3)
                {
                    MessageBox.Show("Erro: " + exception3);
                    command.Dispose();
                    cn.Dispose();
                    cn.Close();
                    writer.Close();
                    return;
                }
                command.Dispose();
                cn.Dispose();
                cn.Close();
            }
            catch
            {
                writer.Close();
                return;
            }
            // Trailer is "099" plus the body line count in ten digits: 37 lines give
            // "0990000000037".
            string s = num.ToString("D10");
            str = "099" + s;
            writer.WriteLine(str);
            writer.Close();
            OracleConnection connection3 = this.Classe.ConexaoBanco();
            OracleCommand command2 = this.Classe.ConexaoComando(pstrQuery);
            connection3 = this.Classe.ConexaoBanco();
            // codigo is the padded text "000042", which Oracle reads as the number 42. When no -c
            // was given, pedido is bound from the empty default.
            command2 = this.Classe.ConexaoComando("insert into coml_arquivo_ecf (codigo, sequencia, arquivo, data_geracao, tipo_arquivo,empresa, filial, pedido)  values (" + str3 + ", 1, 'RM" + str3 + ".R', sysdate, 'REM', " + this._empresa + ", " + this._filial + ", :pedido)");
            command2.Parameters.AddWithValue("pedido", this.v_codigo_pedido);
            try
            {
                command2.Connection = connection3;
                command2.CommandType = CommandType.Text;
                connection3.Open();
                command2.ExecuteNonQuery();
                connection3.Close();
            }
            catch (Exception exception4)
            {
                MessageBox.Show("Erro: " + exception4);
                command2.Dispose();
                connection3.Dispose();
                connection3.Close();
                return;
            }
            command2.Dispose();
            connection3.Dispose();
            connection3.Close();
            MessageBox.Show("Remessa de condições de pagamento gerada com sucesso!");
        }

        /// <summary>
        /// Writes a price list remittance for every non-service product that has a cash price above
        /// zero on table 999 or no table, and a fiscal classification. Each product yields a 005
        /// line and a 006 line, so the trailer counts two lines per product.
        /// </summary>
        private void gerar_produtos()
        {
            string str = string.Empty;
            string str2 = string.Empty;
            int num = 0;
            string str3 = string.Empty;
            string str4 = string.Empty;
            string str5 = string.Empty;
            string str6 = string.Empty;
            string str7 = string.Empty;
            string str8 = string.Empty;
            string str9 = string.Empty;
            string str10 = string.Empty;
            string str11 = string.Empty;
            string str12 = string.Empty;
            str3 = this.Classe.DBRetornaValor("\tselect lpad(to_char(nvl(max(codigo),0)+1),6,'0') from coml_arquivo_ecf  where empresa = " + this._empresa + " and filial = " + this._filial + " and tipo_arquivo = 'REM' and sequencia = 1");
            new FileInfo(@"H:\Belvebex\Opaf\Monitora\Remessa\RM" + str3 + ".R").Delete();
            StreamWriter writer = new StreamWriter(@"H:\Belvebex\Opaf\Monitora\Remessa\RM" + str3 + ".R", true);
            try
            {
                OracleConnection cn = this.Classe.ConexaoBanco();
                OracleCommand command = this.Classe.ConexaoComando(" select " + "to_char(sysdate, 'ddmmyyyy') data_geracao" + ", rpad(a.cnpj,14,' ') cnpj" + ", to_char(sysdate, 'hh24miss') horario from sist_empresa a" + "  where a.empresa = " + this._empresa + " and a.filial = " + this._filial);
                command.Connection = cn;
                command.CommandType = CommandType.Text;
                try
                {
                    cn.Open();
                    OracleDataReader reader = command.ExecuteReader();
                    while (reader.Read())
                    {
                        str4 = reader["data_geracao"].ToString();
                        str5 = reader["cnpj"].ToString();
                        str6 = reader["horario"].ToString();
                    }
                }
                catch (Exception exception)
                {
                    MessageBox.Show("Erro: " + exception);
                    command.Dispose();
                    cn.Dispose();
                    cn.Close();
                    writer.Close();
                    return;
                }
                command.Dispose();
                cn.Dispose();
                cn.Close();
                str = "001" + str5 + "REM" + str4 + str6 + "0000011";
                writer.WriteLine(str);
                // Prices are truncated to two decimals and the dot is removed, giving cents: 12.3
                // gives "1230". The mask prints no leading zero, so 0.5 gives ".50" and then "50";
                // PadLeft restores the zeros.
                str2 = " select a.produto" + ", rpad(f_sist_translate(a.desc_produto), 40, ' ') desc_produto" + ", a.unidade_uso" + ", rpad(f_sist_translate(a.desc_complementar), 30, ' ') desc_complementar" + ", decode(a.data_inativo, null, 'A', 'I') inativo" + ", nvl(a.situacao_tributaria, 0) situacao_tributaria" + ", replace(ltrim(to_char(trunc(b.preco_vista,'2'),'999999999.99')),'.','') preco_unitario" + ", f_sist_tira_char(f_fisc_ncm(a.classif_fiscal)) ncm " + "  from v_enge_produto_cadastro a, cust_produto_venda b" + "  where a.empresa = " + this._empresa + " and b.filial = " + this._filial + " and a.tipo_produto <> 'S'" + "  and a.produto = b.produto " + "  and b.empresa = a.empresa" + "  and b.preco_vista > 0" + "  and (b.codigo_tabela = 999 or b.codigo_tabela is null)" + "  and a.classif_fiscal is not null";
                cn = this.Classe.ConexaoBanco();
                command = this.Classe.ConexaoComando(str2);
                command.Connection = cn;
                command.CommandType = CommandType.Text;
                try
                {
                    cn.Open();
                    OracleDataReader reader2 = command.ExecuteReader();
                    while (reader2.Read())
                    {
                        // Average cost is truncated to three decimals with the dot removed: 4.5
                        // gives "4500".
                        str7 = this.Classe.DBRetornaValor("select " + " replace(ltrim(to_char(trunc(nvl(b.custo_medio,0),'3'),'999999999.999')),'.','') from cust_produto_compra b" + "  where b.produto = '" + reader2["produto"].ToString().Replace("'", "''") + "' and b.empresa = " + this._empresa + " and b.filial = " + this._filial + " and rownum = 1" + "  order by ultima_atualizacao desc ");
                        str8 = reader2["inativo"].ToString();
                        str9 = reader2["situacao_tributaria"].ToString();
                        // Situations are compared as text. 0 and 20 map to T, 10/30/60/70 to F, 40
                        // to I, and every other value to N. A null situation arrives as 0 through
                        // nvl and maps to T.
                        if ((str9 == "0") || (str9 == "20"))
                        {
                            str10 = "T";
                        }
                        else if ((((str9 == "10") || (str9 == "30")) || (str9 == "60")) || (str9 == "70"))
                        {
                            str10 = "F";
                        }
                        else if (str9 == "40")
                        {
                            str10 = "I";
                        }
                        else
                        {
                            str10 = "N";
                        }
                        // Only T gets the code "1700"; every other letter gets "0000".
                        if (str10 == "T")
                        {
                            str11 = "1700";
                        }
                        else
                        {
                            str11 = "0000";
                        }
                        // PadRight only pads and never cuts, so a product code over 20 characters,
                        // or a unit over 3, widens the line and shifts every later field.
                        string str13 = reader2["produto"].ToString().PadRight(20, ' ');
                        string str14 = reader2["desc_produto"].ToString().PadRight(40, ' ');
                        string str15 = reader2["unidade_uso"].ToString().PadRight(3, ' ');
                        string str16 = reader2["desc_complementar"].ToString().PadRight(30, ' ');
                        string str17 = reader2["ncm"].ToString().PadRight(8, ' ');
                        str12 = reader2["preco_unitario"].ToString().PadLeft(13, '0');
                        string str18 = string.Empty;
                        // 005 line: code 20, description 40, unit 3, complement 30, 60 blanks,
                        // A/I, situation in three digits ("20" becomes "020"), letter, four-digit
                        // code, "T", cost 13, "UF 0 N", NCM 8, "00S". That is 196 characters when
                        // every field fits.
                        str = "005" + str13 + str14 + str15 + str16 + str18.PadRight(30, ' ') + str18.PadRight(30, ' ') + str8 + str9.PadLeft(3, '0') + str10 + str11 + "T" + str7.PadLeft(13, '0') + "UF 0 N" + str17 + "00S";
                        num++;
                        writer.WriteLine(str);
                        // 006 line: code 20, "999", seven blanks and the price in 13 digits, 46
                        // characters in all.
                        str = "006" + str13 + "999" + str18.PadRight(7, ' ') + str12;
                        num++;
                        writer.WriteLine(str);
                    }
                }
                catch (Exception exception2)
                {
                    MessageBox.Show("Erro: " + exception2);
                    command.Dispose();
                    cn.Dispose();
                    cn.Close();
                    writer.Close();
                    return;
                }
                command.Dispose();
                cn.Dispose();
                cn.Close();
            }
            catch
            {
                writer.Close();
                return;
            }
            string s = num.ToString("D10");
            str = "099" + s;
            writer.WriteLine(str);
            writer.Close();
            OracleConnection connection3 = this.Classe.ConexaoBanco();
            OracleCommand command2 = this.Classe.ConexaoComando(str2);
            connection3 = this.Classe.ConexaoBanco();
            command2 = this.Classe.ConexaoComando("insert into coml_arquivo_ecf (codigo, sequencia, arquivo, data_geracao, tipo_arquivo,empresa, filial, pedido)  values (" + str3 + ", 1, 'RM" + str3 + ".R', sysdate, 'REM', " + this._empresa + ", " + this._filial + ", :pedido)");
            command2.Parameters.AddWithValue("pedido", this.v_codigo_pedido);
            try
            {
                command2.Connection = connection3;
                command2.CommandType = CommandType.Text;
                connection3.Open();
                command2.ExecuteNonQuery();
                connection3.Close();
            }
            catch (Exception exception4)
            {
                MessageBox.Show("Erro: " + exception4);
                command2.Dispose();
                connection3.Dispose();
                connection3.Close();
                return;
            }
            command2.Dispose();
            connection3.Dispose();
            connection3.Close();
            MessageBox.Show("Remessa de preços de produtos gerada com sucesso!");
        }

        private void gerar_retorno()
        {
            string str = string.Empty;
            string str2 = string.Empty;
            string str3 = string.Empty;
            int num = 0;
            int num2 = 0;
            string str4 = string.Empty;
            int num3 = 0;
            DirectoryInfo info = new DirectoryInfo(@"H:\belvebex\Opaf\monitora\ONLINE\");
            FileInfo[] files = info.GetFiles("*.S01");
            // Sorts oldest creation time first so that file numbers are recorded in increasing
            // order.
            Array.Sort<FileInfo>(files, delegate (FileInfo a, FileInfo b) {
                return DateTime.Compare(a.CreationTime, b.CreationTime);
            });
            foreach (FileInfo info2 in files)
            {
                // nvl gives 0 when no RET row exists, so any file numbered 1 or more is imported
                // on the first run.
                str = " select to_char(nvl(max(codigo),0)) codigo " + " from coml_arquivo_ecf " + " where empresa = " + this._empresa + " and filial = " + this._filial + " and tipo_arquivo = 'RET' " + " and sequencia = 1";
                OracleConnection conexao = this.Classe.ConexaoBanco();
                OracleCommand comando = this.Classe.ConexaoComando(str);
                comando.Connection = conexao;
                comando.CommandType = CommandType.Text;
                try
                {
                    conexao.Open();
                    OracleDataReader reader = comando.ExecuteReader();
                    while (reader.Read())
                    {
                        num = Convert.ToInt32(reader["codigo"].ToString());
                    }
                }
                catch (Exception exception)
                {
                    MessageBox.Show("Erro: " + exception);
                    comando.Dispose();
                    conexao.Dispose();
                    conexao.Close();
                }
                comando.Dispose();
                conexao.Dispose();
                conexao.Close();
                // The file number is the name without its first two characters and its
                // four-character extension. For example, AB000123.S01 gives "000123", which is
                // 123. A name shorter than six characters or with non-digits there throws, and the
                // exception stops the whole import.
                str3 = info2.Name.Substring(2);
                num2 = Convert.ToInt32(str3.Substring(0, str3.Length - 4));
                // Imports only files numbered above the highest RET codigo already recorded. The
                // maximum is re-read for each file, so importing one file raises the threshold for
                // the next. Because files are taken in creation order, a lower-numbered file
                // created later is skipped.
                if (num2 > num)
                {
                    string[] strArray = File.ReadAllLines(@"H:\belvebex\Opaf\monitora\ONLINE\" + info2.Name);
                    foreach (string str5 in strArray)
                    {
                        // Every line must have at least three characters; a blank line makes
                        // Substring throw and ends the import.
                        string str6 = str5.Substring(0, 3);
                        if (str6 == "011")
                        {
                            // Fixed 0-based offsets in an 011 line: 3 is the coupon sequence (10
                            // chars), 17 the coupon number (6), 23 the issue date ddmmyyyy (8), 70
                            // the value in cents (13), 249 a one-char C flag, 343 the customer
                            // (15), 505 the order (15). The line must be at least 520 characters
                            // long.
                            string str7 = str5.Substring(0x11, 6).Trim();
                            string str8 = str5.Substring(0x1f9, 15).Trim();
                            str8 = str8.Trim();
                            // A blank order field is stored as "0", so the update and the coupon
                            // row use order "0".
                            if (str8.Length == 0)
                            {
                                str8 = "0";
                            }
                            string str9 = str5.Substring(0x17, 8).Trim();
                            int num5 = 0;
                            try
                            {
                                num5 = Convert.ToInt32(str5.Substring(0x157, 15).Trim());
                            }
                            catch (Exception)
                            {
                            }
                            double num6 = 0.0;
                            try
                            {
                                // The 13 digits are cents: "0000000012345" gives 123.45. A value
                                // that fails to parse stays 0.
                                num6 = Convert.ToDouble(str5.Substring(70, 13));
                                num6 /= 100.0;
                            }
                            catch (Exception)
                            {
                            }
                            int num4 = Convert.ToInt32(str5.Substring(3, 10).Trim());
                            // Only "C" maps to situation 1; anything else, including blank, maps
                            // to 0.
                            string str10 = str5.Substring(0xf9, 1).Trim();
                            if (str10 == "C")
                            {
                                str10 = "1";
                            }
                            else
                            {
                                str10 = "0";
                            }
                            try
                            {
                                Convert.ToInt32(str5.Substring(0x166, 4).Trim());
                            }
                            catch (Exception)
                            {
                            }
                            // Each statement opens its own connection and runs outside any
                            // transaction. On an error the rows already written from this file
                            // stay, the method returns before the RET record is written, and the
                            // next run imports the same file again from its first line.
                            str = " update coml_pedido " + " set cupom_fiscal = :cupom" + " where empresa = " + this._empresa + " and filial = " + this._filial + " and pedido = :pedido";
                            OracleConnection connection2 = this.Classe.ConexaoBanco();
                            OracleCommand command2 = this.Classe.ConexaoComando(str);
                            command2.Parameters.AddWithValue("cupom", str7);
                            command2.Parameters.AddWithValue("pedido", str8);
                            try
                            {
                                command2.Connection = connection2;
                                command2.CommandType = CommandType.Text;
                                connection2.Open();
                                command2.ExecuteNonQuery();
                                connection2.Close();
                            }
                            catch (Exception exception2)
                            {
                                MessageBox.Show("Erro: " + exception2);
                                command2.Dispose();
                                connection2.Dispose();
                                connection2.Close();
                                return;
                            }
                            command2.Dispose();
                            connection2.Dispose();
                            connection2.Close();
                            // Paid and payable both get the 011 value, and change, discount and
                            // surcharge are 0. The double is printed in the current culture and
                            // any decimal comma is turned into a dot for SQL, so 123,45 becomes
                            // 123.45.
                            str = " insert into coml_cupom (EMPRESA, FILIAL, SEQUENCIA, CLIENTE, VALOR_PAGAR, " + "  VALOR_PAGO, TROCO, NOME_MAQUINA, NUMERO_SERIE_IMPRESSORA, NUMERO_CUPOM, " + "  LOGIN, SITUACAO, DESCONTO, ACRESCIMO, EMISSAO, " + "  PEDIDO, APRESENTACAO_CUPOM" + "  ) values(" + this._empresa + "," + this._filial + "," + num4 + "," + num5 + "," + num6.ToString().Replace(",", ".") + "," + num6.ToString().Replace(",", ".") + ", 0, 'CAIXA', '0', :cupom, " + " " + this._usuario + ", to_number(" + str10 + "), 0, 0, to_date(:emissao,'ddmmyyyy'), :pedido, null)";
                            conexao = this.Classe.ConexaoBanco();
                            comando = this.Classe.ConexaoComando(str);
                            comando.Parameters.AddWithValue("cupom", str7);
                            comando.Parameters.AddWithValue("emissao", str9);
                            comando.Parameters.AddWithValue("pedido", str8);
                            try
                            {
                                comando.Connection = conexao;
                                comando.CommandType = CommandType.Text;
                                conexao.Open();
                                comando.ExecuteNonQuery();
                                conexao.Close();
                            }
                            catch (Exception exception3)
                            {
                                MessageBox.Show("Erro: 1" + exception3);
                                comando.Dispose();
                                conexao.Dispose();
                                conexao.Close();
                                return;
                            }
                            comando.Dispose();
                            conexao.Dispose();
                            conexao.Close();
                        }
                        else if (str6 == "012")
                        {
                            // Counts 012 lines across the whole file and is reset only after the
                            // file is recorded, so item SEQUENCIA runs 1, 2, 3… through every
                            // coupon in the file rather than restarting per coupon.
                            num3++;
                            // Fixed 0-based offsets in a 012 line: 3 is the coupon sequence (10),
                            // 23 the product (20), 43 the description (40), 86 the quantity in
                            // thousandths (13), 99 the unit value in cents (13), 143 the C flag.
                            int num9 = Convert.ToInt32(str5.Substring(3, 10).Trim());
                            string str11 = str5.Substring(0x8f, 1).Trim();
                            if (str11 == "C")
                            {
                                str11 = "1";
                            }
                            else
                            {
                                str11 = "0";
                            }
                            string str12 = str5.Substring(0x17, 20).Trim();
                            str12 = str12.Trim();
                            double num10 = 0.0;
                            try
                            {
                                num10 = Convert.ToDouble(str5.Substring(0x63, 13).Trim());
                                num10 /= 100.0;
                            }
                            catch (Exception)
                            {
                            }
                            double num11 = 0.0;
                            try
                            {
                                num11 = Convert.ToDouble(str5.Substring(0x56, 13).Trim());
                                num11 /= 1000.0;
                            }
                            catch (Exception)
                            {
                            }
                            string str13 = str5.Substring(0x2b, 40).Trim();
                            str13 = str13.Trim();
                            // VALOR_ITEM is quantity times unit value and is not rounded. For
                            // example, 2.5 × 1.99 is written as 4.975.
                            str = "" + " insert into COML_CUPOM_ITENS(EMPRESA, FILIAL, SEQUENCIA_CUPOM, PRODUTO, DESC_PRODUTO, " + " CODIGO_BARRA, QTDE, VALOR_UNITARIO, VALOR_ITEM, DESCONTO, " + " SEQUENCIA, SITUACAO, VALOR_DESCONTO" + "  ) values  (" + this._empresa + "," + this._filial + "," + num9 + ", :produto, :descricao, null," + num11.ToString().Replace(",", ".") + "," + num10.ToString().Replace(",", ".") + "," + (num10 * num11).ToString().Replace(",", ".") + ", 0," + num3 + "," + " to_number(" + str11 + "), 0)";
                            conexao = this.Classe.ConexaoBanco();
                            comando = this.Classe.ConexaoComando(str);
                            comando.Parameters.AddWithValue("produto", str12);
                            comando.Parameters.AddWithValue("descricao", str13);
                            try
                            {
                                comando.Connection = conexao;
                                comando.CommandType = CommandType.Text;
                                conexao.Open();
                                comando.ExecuteNonQuery();
                                conexao.Close();
                            }
                            catch (Exception exception4)
                            {
                                MessageBox.Show("Erro: 2" + exception4);
                                comando.Dispose();
                                conexao.Dispose();
                                conexao.Close();
                                return;
                            }
                            comando.Dispose();
                            conexao.Dispose();
                            conexao.Close();
                        }
                        else if (str6 == "013")
                        {
                            // Fixed 0-based offsets in a 013 line: 3 is the coupon sequence (10),
                            // 13 the payment sequence (4), 27 the form code (2), 29 the amount in
                            // cents (13), 42 the due date ddmmyyyy (8). A non-numeric payment
                            // sequence throws and is not caught here.
                            int num12 = Convert.ToInt32(str5.Substring(3, 10).Trim());
                            double num13 = 0.0;
                            try
                            {
                                num13 = Convert.ToDouble(str5.Substring(0x1d, 13).Trim());
                                num13 /= 100.0;
                            }
                            catch (Exception)
                            {
                                num13 = 0.0;
                            }
                            int num7 = Convert.ToInt32(str5.Substring(13, 4).Trim());
                            string str14 = str5.Substring(0x2a, 8).Trim();
                            string str15 = str5.Substring(0x1b, 2).Trim();
                            str = string.Concat(new object[] { " insert into COML_CUPOM_FORMA_PAGTO(EMPRESA, FILIAL " + ", SEQUENCIA_CUPOM, FORMA_PAGTO, ", " VALOR_PAGO, SEQUENCIA, VENCIMENTO", ")" + "  values  (", this._empresa, ",", this._filial, ",", num12, ", :forma,", num13.ToString().Replace(",", "."), ",", num7, ",to_date(:vencimento,'ddmmyyyy'))" });
                            conexao = this.Classe.ConexaoBanco();
                            comando = this.Classe.ConexaoComando(str);
                            comando.Parameters.AddWithValue("forma", str15);
                            comando.Parameters.AddWithValue("vencimento", str14);
                            try
                            {
                                comando.Connection = conexao;
                                comando.CommandType = CommandType.Text;
                                conexao.Open();
                                comando.ExecuteNonQuery();
                                conexao.Close();
                            }
                            catch (Exception exception5)
                            {
                                MessageBox.Show("Erro: 3" + exception5);
                                comando.Dispose();
                                conexao.Dispose();
                                conexao.Close();
                                return;
                            }
                            comando.Dispose();
                            conexao.Dispose();
                            conexao.Close();
                        }
                    }
                    // Records the file under its own number so later runs skip it. The pedido
                    // stored is this run's -c value, not the orders found inside the file.
                    str = "insert into coml_arquivo_ecf (codigo, sequencia, arquivo, data_geracao, tipo_arquivo," + "empresa, filial, pedido)  values (" + num2 + ", 1, :arquivo, sysdate, 'RET', " + this._empresa + ", " + this._filial + ", :pedido)";
                    OracleConnection connection3 = this.Classe.ConexaoBanco();
                    OracleCommand command3 = this.Classe.ConexaoComando(str);
                    command3.Parameters.AddWithValue("arquivo", info2.Name);
                    command3.Parameters.AddWithValue("pedido", this.v_codigo_pedido);
                    try
                    {
                        command3.Connection = connection3;
                        command3.CommandType = CommandType.Text;
                        connection3.Open();
                        command3.ExecuteNonQuery();
                        connection3.Close();
                    }
                    catch (Exception exception6)
                    {
                        MessageBox.Show("Erro: 4" + exception6);
                        command3.Dispose();
                        connection3.Dispose();
                        connection3.Close();
                        return;
                    }
                    command3.Dispose();
                    connection3.Dispose();
                    connection3.Close();
                    num3 = 0;
                }
            }
        }

        /// <summary>
        /// Builds the DAV XML for the order, posts it with gravarDav, shows the reply and ends the
        /// application.
        /// </summary>
        private void gerar_venda()
        {
            string str3 = string.Empty;
            string str = string.Empty;
            int num8 = 0;
            // The server address is parameter 959, falling back to the default given in the query.
            // The proxy Url is reset on every call.
            this.ip_servidor = this.Classe.DBRetornaValor("select " + "f_sist_valor_parametrodef(" + this._empresa + ", " + this._filial + ", 959, '127.0.0.1') " + " from dual");
            this.web.Url = "http://" + this.ip_servidor + ":8080/WSOPaf?wsdl";
            string str2 = "<xml.ArquivoXml><estabelecimento><cnpj>";
            string str4 = this.Classe.DBRetornaValor(" select to_char(a.cnpj) " + " from sist_empresa a " + " where a.empresa = " + this._empresa + " and a.filial = " + this._filial);
            str2 = str2 + str4 + "</cnpj><versaoXml>011</versaoXml></estabelecimento>";
            // Convert.ToString(DateTime.Now) uses the machine's culture format, so this text
            // follows the regional settings.
            string str5 = Convert.ToString(DateTime.Now);
            // Sums only non-service items, truncated to two decimals. With no such item the sum is
            // null and the result is empty, which is handled below.
            string str6 = this.Classe.DBRetornaValor("select ltrim(to_char(trunc(sum(valor_item),'2'),'999999999.99')) " + " from coml_pedido_itens b, v_enge_produto_cadastro d " + " where b.empresa = " + this._empresa + " and b.filial = " + this._filial + " and b.pedido = '" + this.v_codigo_pedido.Replace("'", "''") + "' and d.produto = b.produto " + " and d.tipo_produto <> 'S' and d.empresa = b.empresa");
            string str7 = this.Classe.DBRetornaValor("select ltrim(to_char(trunc(sum(e.desconto),'2'),'999999999.99')) from coml_pedido e where e.empresa = " + this._empresa + " and e.filial = " + this._filial + " and e.pedido = '" + this.v_codigo_pedido.Replace("'", "''") + "'");
            string s = "";
            string pLogin = "";
            // The mask prints a zero discount as ".00", or ",00" under some settings. Those and an
            // empty result are all normalised to "0.00".
            if (str7 == string.Empty)
            {
                str7 = "0.00";
            }
            if (str7 == ".00")
            {
                str7 = "0.00";
            }
            if (str7 == ",00")
            {
                str7 = "0.00";
            }
            if (str6 == string.Empty)
            {
                MessageBox.Show("Nota fiscal sem produtos para gerar cupom!");
            }
            else
            {
                double num = Convert.ToDouble(str6.Replace(".", ","));
                double num2 = 0.0;
                try
                {
                    num2 = Convert.ToDouble(str7.Replace(".", ","));
                }
                catch (Exception)
                {
                    num2 = 0.0;
                }
                num -= num2;
                // N2 plus the two replaces turn "1.234,50" into "1234.50". Under a dot-decimal
                // culture the same steps give "1.23450".
                string valorTotal = num.ToString("N2");
                valorTotal = valorTotal.Replace(".", "");
                valorTotal = valorTotal.Replace(",", ".");
                // rownum keeps at most one row, and the outer join keeps orders that have no nota.
                // If no row matches, the opening dav block is not written but the closing tags
                // still are.
                str = string.Concat(new object[] { "select a.cliente, c.nome, c.cpf_cnpj, d.nome vendedor, a.repres" + ", nvl(a.obs,'.') obs" + ", e.placa" + ", e.km" + " from coml_pedido a, v_coml_cliente c, v_coml_repres d, coml_nota e" + " where a.empresa = ", this._empresa, " and a.filial = ", this._filial, " and a.pedido = :pedido" + " and c.codigo = a.cliente and d.codigo = a.repres" + " and e.pedido(+) = A.PEDIDO and e.empresa(+) = A.EMPRESA" + " and e.filial(+) = a.filial " + " and rownum = 1" });
                OracleConnection cn = this.Classe.ConexaoBanco();
                OracleCommand command = this.Classe.ConexaoComando(str);
                command.Parameters.AddWithValue("pedido", this.v_codigo_pedido);
                command.Connection = cn;
                command.CommandType = CommandType.Text;
                try
                {
                    cn.Open();
                    OracleDataReader reader = command.ExecuteReader();
                    while (reader.Read())
                    {
                        // idDocSg keeps only the digits of the order code, and valor is the total
                        // net of the discount.
                        str2 = str2 + "<dav><idDocSg>" + onlyNumbers(this.v_codigo_pedido) + "</idDocSg>" + "<titulo>PEDIDO</titulo><valor>" + valorTotal + "</valor>" + "<tabelaPreco>999</tabelaPreco><observacao1>" + reader["obs"].ToString() + "</observacao1><observacao2>.</observacao2><observacao3>.</observacao3><observacao4>.</observacao4><observacao5>.</observacao5>" + "<tipo>D</tipo>";
                        str7 = str7.Replace(",", ".");
                        str2 = str2 + "<desconto>" + str7 + "</desconto>" + "<operador>SUPORTE</operador><operadorAutorizou>SUPORTE</operadorAutorizou>";
                        s = reader["repres"].ToString();
                        pLogin = reader["cliente"].ToString();
                    }
                }
                catch (Exception exception)
                {
                    MessageBox.Show("Erro: " + exception);
                    command.Dispose();
                    cn.Dispose();
                    cn.Close();
                }
                command.Dispose();
                cn.Dispose();
                cn.Close();
                str2 = str2 + "<produtos>";
                str = string.Concat(new object[] { "select b.produto" + ", a.cliente, c.nome, ltrim(to_char(trunc(b.qtde,'3'),'999999999.999')) qtde" + ", ltrim(to_char(trunc(b.preco_unitario,'2'),'999999999.99')) preco" + ", c.cpf_cnpj" + " from coml_pedido a, coml_pedido_itens b, v_coml_cliente c, v_enge_produto_cadastro d" + " where a.empresa = ", this._empresa, " and a.filial = ", this._filial, " and a.pedido = :pedido" + " and b.pedido = a.pedido and b.filial = a.filial and c.codigo = a.cliente " + " and d.produto = b.produto and d.tipo_produto <> 'S' and d.empresa = b.empresa " });
                cn = this.Classe.ConexaoBanco();
                command = this.Classe.ConexaoComando(str);
                command.Parameters.AddWithValue("pedido", this.v_codigo_pedido);
                command.Connection = cn;
                command.CommandType = CommandType.Text;
                try
                {
                    cn.Open();
                    OracleDataReader reader2 = command.ExecuteReader();
                    while (reader2.Read())
                    {
                        num8++;
                        // The leading "0" covers the mask's missing integer zero: 0.5 gives ".500"
                        // and then "0.500", while 2.5 gives "02.500". ordem starts at 1.
                        str2 = str2 + "<xml.ProdutoXml><idProduto>" + reader2["produto"].ToString() + "</idProduto><ordem>" + num8 + "</ordem><quantidade>0" + reader2["qtde"].ToString() + "</quantidade><valor>" + reader2["preco"].ToString() + "</valor><status></status><dataHoraLancamento>" + str5 + "</dataHoraLancamento><desconto>0.00</desconto></xml.ProdutoXml>";
                    }
                }
                catch (Exception exception2)
                {
                    MessageBox.Show("Erro: " + exception2);
                    command.Dispose();
                    cn.Dispose();
                    cn.Close();
                }
                command.Dispose();
                cn.Dispose();
                cn.Close();
                str2 = str2 + "</produtos>";
                str2 = str2 + "<cliente><id>" + pLogin + "</id></cliente>";
                str2 = str2 + "<vendedor><id>" + s + "</id></vendedor>";
                // The financeiro block is built only when -x is exactly "S".
                if (this.v_financeiro == "S")
                {
                    num8 = 0;
                    double num3 = 0.0;
                    str2 = str2 + "<financeiro>";
                    // The number of titles divides the net total into equal installments. The
                    // titles' own values are not used.
                    string str9 = this.Classe.DBRetornaValor("select to_char(count(*)) " + " from coml_pedido a, coml_pedido_titulo b where a.empresa = " + this._empresa + " and a.filial = " + this._filial + " and a.pedido = '" + this.v_codigo_pedido.Replace("'", "''") + "' and b.pedido = a.pedido and b.empresa = a.empresa and b.filial = a.filial");
                    // An order condition of 0 becomes 1, and a null one falls back to the title's
                    // condition. Titles come in due-date order.
                    str = string.Concat(new object[] { "select decode(a.condicao_pagto, 0, 1, null, b.condicao_pagto, a.condicao_pagto) condicao_pagto" + ", b.valor_titulo, to_char(b.vencto, 'dd/mm/yyyy') data_vencto" + ", b.vencto, a.data_sistema" + ", decode(b.vencto, a.data_sistema, '01', '02') cond_pagto" + " from coml_pedido a, coml_pedido_titulo b where a.empresa = ", this._empresa, " and a.filial = ", this._filial, " and a.pedido = :pedido" + " and b.pedido = a.pedido and b.empresa = a.empresa and b.filial = a.filial order by b.vencto asc" });
                    cn = this.Classe.ConexaoBanco();
                    command = this.Classe.ConexaoComando(str);
                    command.Parameters.AddWithValue("pedido", this.v_codigo_pedido);
                    command.Connection = cn;
                    command.CommandType = CommandType.Text;
                    try
                    {
                        cn.Open();
                        OracleDataReader reader3 = command.ExecuteReader();
                        while (reader3.Read())
                        {
                            // idForma is the condition's cond_pagto_cupom, or 1 when that is null.
                            string str10 = this.Classe.DBRetornaValor("select " + " to_char(nvl(cond_pagto_cupom, 1)) " + " from coml_condicoes_pagto " + " where empresa = " + this._empresa + " and codigo = " + reader3["condicao_pagto"].ToString());
                            num8++;
                            str2 = str2 + "<xml.ParcelaXml><idForma>" + str10 + "</idForma><ordem>" + num8 + "</ordem>";
                            double num4 = Convert.ToDouble(str6.Replace(".", ","));
                            double num5 = 0.0;
                            try
                            {
                                num5 = Convert.ToDouble(str7.Replace(".", ","));
                            }
                            catch (Exception)
                            {
                                num5 = 0.0;
                            }
                            double num6 = Convert.ToInt16(str9);
                            // Each installment is the net total divided by the title count,
                            // rounded to cents, and the last one takes the remainder. For example,
                            // 100.00 over 3 gives 33.33, 33.33 and 33.34. Math.Round rounds exact
                            // midpoints to even.
                            double num7 = Math.Round((num4 - num5) / num6, 2);
                            if ((Convert.ToDouble(str9) > 1) && (num8 == Convert.ToInt16(str9)))
                            {
                                num7 = Math.Round((num4 - num5) - num3, 2);
                            }
                            num3 += num7;
                            string str11 = num7.ToString("N2");
                            str11 = str11.Replace(".", "");
                            str11 = str11.Replace(",", ".");
                            str2 = str2 + "<valor>" + str11 + "</valor><dataVencimento>" + reader3["data_vencto"].ToString() + "</dataVencimento></xml.ParcelaXml>";
                        }
                    }
                    catch (Exception exception3)
                    {
                        MessageBox.Show("Erro: " + exception3);
                        command.Dispose();
                        cn.Dispose();
                        cn.Close();
                    }
                    command.Dispose();
                    cn.Dispose();
                    cn.Close();
                    str2 = str2 + "</financeiro>";
                }
                str2 = str2 + "</dav></xml.ArquivoXml>";
                str = str2;
                this.tbXML.Text = str2;
                try
                {
                    // On a connection failure the reply stays empty, and the empty reply is still
                    // shown and written.
                    str3 = this.web.gravarDav(str);
                }
                catch (Exception)
                {
                    MessageBox.Show("Erro ao conectar no servidor de Webservice!");
                }
                MessageBox.Show(str3, "Resposta do Servidor:", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
                this.tbNota.Text = str3;
                // Ends the process after one send, so a -c run handles exactly one order.
                Application.Exit();
            }
        }

        /// <summary>
        /// Same as gerar_venda but sends a pre-sale through gravarPv: pv tags, identificacao also
        /// set to the order digits, no cliente element.
        /// </summary>
        private void gerar_prevenda()
        {
            string str3 = string.Empty;
            string str = string.Empty;
            int num8 = 0;
            this.ip_servidor = this.Classe.DBRetornaValor("select " + "f_sist_valor_parametrodef(" + this._empresa + ", " + this._filial + ", 959, '127.0.0.1') " + " from dual");
            this.web.Url = "http://" + this.ip_servidor + ":8080/WSOPaf?wsdl";
            string str2 = "<xml.ArquivoXml><estabelecimento><cnpj>";
            string str4 = this.Classe.DBRetornaValor(" select to_char(a.cnpj) " + " from sist_empresa a " + " where a.empresa = " + this._empresa + " and a.filial = " + this._filial);
            str2 = str2 + str4 + "</cnpj><versaoXml>011</versaoXml></estabelecimento>";
            string str5 = Convert.ToString(DateTime.Now);
            string str6 = this.Classe.DBRetornaValor("select ltrim(to_char(trunc(sum(valor_item),'2'),'999999999.99')) " + " from coml_pedido_itens b, v_enge_produto_cadastro d " + " where b.empresa = " + this._empresa + " and b.filial = " + this._filial + " and b.pedido = '" + this.v_codigo_pedido.Replace("'", "''") + "' and d.produto = b.produto " + " and d.tipo_produto <> 'S' and d.empresa = b.empresa");
            string str7 = this.Classe.DBRetornaValor("select ltrim(to_char(trunc(sum(e.desconto),'2'),'999999999.99')) from coml_pedido e where e.empresa = " + this._empresa + " and e.filial = " + this._filial + " and e.pedido = '" + this.v_codigo_pedido.Replace("'", "''") + "'");
            string s = "";
            if (str7 == string.Empty)
            {
                str7 = "0.00";
            }
            if (str7 == ".00")
            {
                str7 = "0.00";
            }
            if (str7 == ",00")
            {
                str7 = "0.00";
            }
            if (str6 == string.Empty)
            {
                MessageBox.Show("Nota fiscal sem produtos para gerar cupom!");
            }
            else
            {
                double num = Convert.ToDouble(str6.Replace(".", ","));
                double num2 = 0.0;
                try
                {
                    num2 = Convert.ToDouble(str7.Replace(".", ","));
                }
                catch (Exception)
                {
                    num2 = 0.0;
                }
                num -= num2;
                string valorTotal = num.ToString("N2");
                valorTotal = valorTotal.Replace(".", "");
                valorTotal = valorTotal.Replace(",", ".");
                str = string.Concat(new object[] { "select a.cliente, c.nome, c.cpf_cnpj, d.nome vendedor, a.repres" + ", nvl(a.obs,'.') obs" + ", e.placa" + ", e.km" + " from coml_pedido a, v_coml_cliente c, v_coml_repres d, coml_nota e" + " where a.empresa = ", this._empresa, " and a.filial = ", this._filial, " and a.pedido = :pedido" + " and c.codigo = a.cliente and d.codigo = a.repres" + " and e.pedido(+) = A.PEDIDO and e.empresa(+) = A.EMPRESA" + " and e.filial(+) = a.filial " + " and rownum = 1" });
                OracleConnection cn = this.Classe.ConexaoBanco();
                OracleCommand command = this.Classe.ConexaoComando(str);
                command.Parameters.AddWithValue("pedido", this.v_codigo_pedido);
                command.Connection = cn;
                command.CommandType = CommandType.Text;
                try
                {
                    cn.Open();
                    OracleDataReader reader = command.ExecuteReader();
                    while (reader.Read())
                    {
                        str2 = str2 + "<pv><idDocSg>" + onlyNumbers(this.v_codigo_pedido) + "</idDocSg>" + "<identificacao>" + onlyNumbers(this.v_codigo_pedido) + "</identificacao><valor>" + valorTotal + "</valor>" + "<tabelaPreco>999</tabelaPreco><observacao1>" + reader["obs"].ToString() + "</observacao1><observacao2>.</observacao2><observacao3>.</observacao3><observacao4>.</observacao4><observacao5>.</observacao5>" + "<tipoPrevenda>P</tipoPrevenda><taxaServico>0</taxaServico>";
                        str7 = str7.Replace(",", ".");
                        str2 = str2 + "<desconto>" + str7 + "</desconto>" + "<operador>SUPORTE</operador><operadorAutorizou>SUPORTE</operadorAutorizou>";
                        s = reader["repres"].ToString();
                        reader["cliente"].ToString();
                    }
                }
                catch (Exception exception)
                {
                    MessageBox.Show("Erro: " + exception);
                    command.Dispose();
                    cn.Dispose();
                    cn.Close();
                }
                command.Dispose();
                cn.Dispose();
                cn.Close();
                str2 = str2 + "<produtos>";
                str = string.Concat(new object[] { "select b.produto" + ", a.cliente, c.nome, ltrim(to_char(trunc(b.qtde,'3'),'999999999.999')) qtde" + ", ltrim(to_char(trunc(b.preco_unitario,'2'),'999999999.99')) preco" + ", c.cpf_cnpj" + " from coml_pedido a, coml_pedido_itens b, v_coml_cliente c, v_enge_produto_cadastro d" + " where a.empresa = ", this._empresa, " and a.filial = ", this._filial, " and a.pedido = :pedido" + " and b.pedido = a.pedido and b.filial = a.filial and c.codigo = a.cliente " + " and d.produto = b.produto and d.tipo_produto <> 'S' and d.empresa = b.empresa " });
                cn = this.Classe.ConexaoBanco();
                command = this.Classe.ConexaoComando(str);
                command.Parameters.AddWithValue("pedido", this.v_codigo_pedido);
                command.Connection = cn;
                command.CommandType = CommandType.Text;
                try
                {
                    cn.Open();
                    OracleDataReader reader2 = command.ExecuteReader();
                    while (reader2.Read())
                    {
                        num8++;
                        str2 = str2 + "<xml.ProdutoXml><idProduto>" + reader2["produto"].ToString() + "</idProduto><ordem>" + num8 + "</ordem><quantidade>0" + reader2["qtde"].ToString() + "</quantidade><valor>" + reader2["preco"].ToString() + "</valor><status></status><dataHoraLancamento>" + str5 + "</dataHoraLancamento><desconto>0.00</desconto></xml.ProdutoXml>";
                    }
                }
                catch (Exception exception2)
                {
                    MessageBox.Show("Erro: " + exception2);
                    command.Dispose();
                    cn.Dispose();
                    cn.Close();
                }
                command.Dispose();
                cn.Dispose();
                cn.Close();
                str2 = str2 + "</produtos>";
                str2 = str2 + "<vendedor><id>" + s + "</id></vendedor>";
                // Forces "N", so a pre-sale never carries a financeiro block, and the field stays
                // "N" for the rest of the run.
                this.v_financeiro = "N";
                if (this.v_financeiro == "S")
                {
                    num8 = 0;
                    double num3 = 0.0;
                    str2 = str2 + "<financeiro>";
                    string str8 = this.Classe.DBRetornaValor("select to_char(count(*)) " + " from coml_pedido a, coml_pedido_titulo b where a.empresa = " + this._empresa + " and a.filial = " + this._filial + " and a.pedido = '" + this.v_codigo_pedido.Replace("'", "''") + "' and b.pedido = a.pedido and b.empresa = a.empresa and b.filial = a.filial");
                    str = string.Concat(new object[] { "select decode(a.condicao_pagto, 0, 1, null, b.condicao_pagto, a.condicao_pagto) condicao_pagto" + ", b.valor_titulo, to_char(b.vencto, 'dd/mm/yyyy') data_vencto" + ", b.vencto, a.data_sistema" + ", decode(b.vencto, a.data_sistema, '01', '02') cond_pagto" + " from coml_pedido a, coml_pedido_titulo b where a.empresa = ", this._empresa, " and a.filial = ", this._filial, " and a.pedido = :pedido" + " and b.pedido = a.pedido and b.empresa = a.empresa and b.filial = a.filial order by b.vencto asc" });
                    cn = this.Classe.ConexaoBanco();
                    command = this.Classe.ConexaoComando(str);
                    command.Parameters.AddWithValue("pedido", this.v_codigo_pedido);
                    command.Connection = cn;
                    command.CommandType = CommandType.Text;
                    try
                    {
                        cn.Open();
                        OracleDataReader reader3 = command.ExecuteReader();
                        while (reader3.Read())
                        {
                            string str9 = this.Classe.DBRetornaValor("select " + " to_char(nvl(cond_pagto_cupom, 1)) " + " from coml_condicoes_pagto " + " where empresa = " + this._empresa + " and codigo = " + reader3["condicao_pagto"].ToString());
                            num8++;
                            str2 = str2 + "<xml.ParcelaXml><idForma>" + str9 + "</idForma><ordem>" + num8 + "</ordem>";
                            double num4 = Convert.ToDouble(str6.Replace(".", ","));
                            double num5 = 0.0;
                            try
                            {
                                num5 = Convert.ToDouble(str7.Replace(".", ","));
                            }
                            catch (Exception)
                            {
                                num5 = 0.0;
                            }
                            double num6 = Convert.ToInt16(str8);
                            double num7 = Math.Round((num4 - num5) / num6, 2);
                            if ((Convert.ToDouble(str8) > 1) && (num8 == Convert.ToInt16(str8)))
                            {
                                num7 = Math.Round((num4 - num5) - num3, 2);
                            }
                            num3 += num7;
                            string str10 = num7.ToString("N2");
                            str10 = str10.Replace(".", "");
                            str10 = str10.Replace(",", ".");
                            str2 = str2 + "<valor>" + str10 + "</valor><dataVencimento>" + reader3["data_vencto"].ToString() + "</dataVencimento></xml.ParcelaXml>";
                        }
                    }
                    catch (Exception exception3)
                    {
                        MessageBox.Show("Erro: " + exception3);
                        command.Dispose();
                        cn.Dispose();
                        cn.Close();
                    }
                    command.Dispose();
                    cn.Dispose();
                    cn.Close();
                    str2 = str2 + "</financeiro>";
                }
                str2 = str2 + "</pv></xml.ArquivoXml>";
                str = str2;
                this.tbXML.Text = str2;
                try
                {
                    str3 = this.web.gravarPv(str);
                }
                catch (Exception)
                {
                    MessageBox.Show("Erro ao conectar no servidor de Webservice!");
                }
                MessageBox.Show(str3, "Resposta do Servidor:", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
                this.tbNota.Text = str3;
                Application.Exit();
            }
        }

        /// <summary>
        /// Keeps only ASCII digits, so "A-12/3" gives "123" and an empty string gives an empty
        /// string. A null argument throws.
        /// </summary>
        public static string onlyNumbers(string toNormalize)
        {
            List<char> list = new List<char>("0123456789");
            StringBuilder builder = new StringBuilder(toNormalize.Length);
            CharEnumerator enumerator = toNormalize.GetEnumerator();
            while (enumerator.MoveNext())
            {
                if (list.Contains(enumerator.Current))
                {
                    builder.Append(enumerator.Current);
                }
            }
            return builder.ToString();
        }

        /// <summary>
        /// Uses the -c order, or the empty default, for the file record.
        /// </summary>
        private void bt_cond_pagto_Click(object sender, EventArgs e)
        {
            this.gerar_cond_pagto();
        }

        private void btProdutos_Click(object sender, EventArgs e)
        {
            this.gerar_produtos();
        }

        /// <summary>
        /// Reads the -s, -u, -e, -f, -p, -c, -x and -y arguments; the text after the two-character
        /// prefix is the value. Prefixes are case-sensitive and a repeated flag keeps its last
        /// value.
        /// </summary>
        private void Form1_Load(object sender, EventArgs e)
        {
            this.Classe.VariaveisAmbiente();
            string[] commandLineArgs = Environment.GetCommandLineArgs();
            try
            {
                for (int i = 0; i < commandLineArgs.Length; i++)
                {
                    // An argument shorter than two characters makes Substring throw. The empty
                    // catch then abandons all remaining arguments.
                    if (commandLineArgs[i].Substring(0, 2) == "-s")
                    {
                        this.sessaoAmbiente = commandLineArgs[i].Substring(2, commandLineArgs[i].Length - 2);
                    }
                    else if (commandLineArgs[i].Substring(0, 2) == "-u")
                    {
                        this.usuarioAmbiente = commandLineArgs[i].Substring(2, commandLineArgs[i].Length - 2);
                    }
                    else if (commandLineArgs[i].Substring(0, 2) == "-e")
                    {
                        this.empresaAmbiente = commandLineArgs[i].Substring(2, commandLineArgs[i].Length - 2);
                    }
                    else if (commandLineArgs[i].Substring(0, 2) == "-f")
                    {
                        this.filialAmbiente = commandLineArgs[i].Substring(2, commandLineArgs[i].Length - 2);
                    }
                    else if (commandLineArgs[i].Substring(0, 2) == "-p")
                    {
                        this.programaAmbiente = commandLineArgs[i].Substring(2, commandLineArgs[i].Length - 2);
                    }
                    else if (commandLineArgs[i].Substring(0, 2) == "-c")
                    {
                        this.v_codigo_pedido = commandLineArgs[i].Substring(2, commandLineArgs[i].Length - 2);
                    }
                    else if (commandLineArgs[i].Substring(0, 2) == "-x")
                    {
                        this.v_financeiro = commandLineArgs[i].Substring(2, commandLineArgs[i].Length - 2);
                    }
                    else if (commandLineArgs[i].Substring(0, 2) == "-y")
                    {
                        this.v_tipo_cupom = commandLineArgs[i].Substring(2, commandLineArgs[i].Length - 2);
                    }
                }
            }
            catch
            {
            }
            // Session, user, company and branch are required; order, financeiro and coupon type
            // are optional. Non-numeric -e, -f or -u values throw in the conversions below.
            if (((this.sessaoAmbiente.Length < 1) || (this.usuarioAmbiente.Length < 1)) || ((this.empresaAmbiente.Length < 1) || (this.filialAmbiente.Length < 1)))
            {
                MessageBox.Show("Houve violaçao nos parametros");
                base.Dispose();
                Application.Exit();
                return;
            }
            this._empresa = Convert.ToInt32(this.empresaAmbiente);
            this._filial = Convert.ToInt32(this.filialAmbiente);
            this._usuario = Convert.ToInt32(this.usuarioAmbiente);
            this.Sessao = this.sessaoAmbiente;
            // The session must be on Classe before the queries that follow.
            this.Classe.Sessao = this.Sessao;
            string pSql = this.Classe.DBRetornaValor("Select fantasia||'('||empresa||'/'||filial||')' from sist_empresa where empresa = " + this._empresa + " and filial = " + this._filial);
            this.tituloPrograma = "Cupom Fiscal - Web";
            this.Text = this.tituloPrograma + " - " + pSql;
            this.Text = this.Text + ". Versão " + Application.ProductVersion.Trim().ToString();
            // With an order: returns are imported first, then the order's remittance is written,
            // then the UI thread pauses 7000 ms before the web service call. Without -c the form
            // stays open for the buttons.
            if (this.v_codigo_pedido.Length != 0)
            {
                if (this.v_tipo_cupom.Length == 0)
                {
                    this.v_tipo_cupom = "D";
                }
                this.gerar_retorno();
                this.gerar_remessa();
                Thread.Sleep(0x1b58);
                // "D", or an empty -y, sends a DAV; any other value sends a pre-sale.
                if (this.v_tipo_cupom == "D")
                {
                    this.gerar_venda();
                }
                else
                {
                    this.gerar_prevenda();
                }
            }
        }

        /// <summary>
        /// Writes the remittance for one order: header, 003 representative, 004 customer (DAV
        /// only), 005 and 006 per non-service item, and trailer. It then flags the order and
        /// records the file. If the flag update fails, the file is left unrecorded and its number
        /// is reused by the next run.
        /// </summary>
        private void gerar_remessa()
        {
            string pstrQuery = string.Empty;
            string str2 = string.Empty;
            string str3 = string.Empty;
            int num = 0;
            string s = string.Empty;
            string str5 = string.Empty;
            string str6 = string.Empty;
            string str7 = string.Empty;
            string str8 = string.Empty;
            string str9 = string.Empty;
            string str10 = string.Empty;
            string str11 = string.Empty;
            string str12 = string.Empty;
            string str13 = string.Empty;
            s = this.Classe.DBRetornaValor("\tselect lpad(to_char(nvl(max(codigo),0)+1),6,'0') from coml_arquivo_ecf  where empresa = " + this._empresa + " and filial = " + this._filial + " and tipo_arquivo = 'REM' and sequencia = 1");
            FileInfo info = new FileInfo(@"H:\Belvebex\Opaf\Monitora\Remessa\RM" + s + ".R");
            info.Delete();
            StreamWriter writer = new StreamWriter(@"H:\Belvebex\Opaf\Monitora\Remessa\RM" + s + ".R", true);
            try
            {
                OracleConnection cn = this.Classe.ConexaoBanco();
                OracleCommand command = this.Classe.ConexaoComando(" select " + "to_char(sysdate, 'ddmmyyyy') data_geracao" + ", rpad(a.cnpj,14,' ') cnpj" + ", to_char(sysdate, 'hh24miss') horario from sist_empresa a" + "  where a.empresa = " + this._empresa + " and a.filial = " + this._filial);
                command.Connection = cn;
                command.CommandType = CommandType.Text;
                try
                {
                    cn.Open();
                    OracleDataReader reader = command.ExecuteReader();
                    while (reader.Read())
                    {
                        str5 = reader["data_geracao"].ToString();
                        str6 = reader["cnpj"].ToString();
                        str7 = reader["horario"].ToString();
                    }
                }
                catch (Exception exception)
                {
                    MessageBox.Show("Erro: " + exception);
                    command.Dispose();
                    cn.Dispose();
                    cn.Close();
                    writer.Close();
                    return;
                }
                command.Dispose();
                cn.Dispose();
                cn.Close();
                str2 = "001" + str6 + "REM" + str5 + str7 + "0000011";
                writer.WriteLine(str2);
                str3 = " select rpad(a.repres,10,' ') repres" + ", rpad(f_sist_translate(b.nome), 30, ' ') nome" + "  from coml_pedido a, v_coml_repres b" + "  where a.pedido = :pedido and a.empresa = " + this._empresa + " and a.filial = " + this._filial + " and b.codigo = a.repres";
                cn = this.Classe.ConexaoBanco();
                command = this.Classe.ConexaoComando(str3);
                command.Parameters.AddWithValue("pedido", this.v_codigo_pedido);
                command.Connection = cn;
                command.CommandType = CommandType.Text;
                try
                {
                    cn.Open();
                    OracleDataReader reader2 = command.ExecuteReader();
                    while (reader2.Read())
                    {
                        // 003 line: representative 10 + name 30 + "A", 44 characters.
                        str2 = "003" + reader2["repres"].ToString() + reader2["nome"].ToString() + "A";
                        num++;
                        writer.WriteLine(str2);
                    }
                }
                catch (Exception exception2)
                {
                    MessageBox.Show("Erro: " + exception2);
                    command.Dispose();
                    cn.Dispose();
                    cn.Close();
                    writer.Close();
                    return;
                }
                command.Dispose();
                cn.Dispose();
                cn.Close();
                if (this.v_tipo_cupom == "D")
                {
                    str3 = " select rpad(f_sist_translate(nome),30, ' ') nome, codigo, cpf_cnpj " + " from v_coml_cliente " + " where codigo = (select cliente " + " from coml_pedido " + " where pedido = :pedido " + " and empresa = " + this._empresa + " and filial = " + this._filial + ")";
                    cn = this.Classe.ConexaoBanco();
                    command = this.Classe.ConexaoComando(str3);
                    command.Parameters.AddWithValue("pedido", this.v_codigo_pedido);
                    command.Connection = cn;
                    command.CommandType = CommandType.Text;
                    try
                    {
                        cn.Open();
                        OracleDataReader reader3 = command.ExecuteReader();
                        while (reader3.Read())
                        {
                            string str14 = string.Empty;
                            // 004 line: code 15, CPF/CNPJ 14, name 30, 257 blanks, "A", 553 blanks
                            // and 13 zeros, 886 characters when the fields fit.
                            str2 = string.Concat(new object[] { "004", reader3["codigo"].ToString().PadRight(0x0f, ' '), reader3["cpf_cnpj"].ToString().PadRight(14, ' '), reader3["nome"].ToString(), str14.PadRight(0x101, ' '), "A", str14.PadRight(0x229, ' '), str14.PadRight(13, '0') });
                            num++;
                            writer.WriteLine(str2);
                        }
                    }
                    catch (Exception exception3)
                    {
                        MessageBox.Show("Erro: " + exception3);
                        command.Dispose();
                        cn.Dispose();
                        cn.Close();
                        writer.Close();
                        return;
                    }
                    command.Dispose();
                    cn.Dispose();
                    cn.Close();
                }
                // Prices here come from the order item, not the price table. There is no filter on
                // price or fiscal classification, and a product repeated on the order produces
                // repeated lines.
                str3 = " select a.produto" + ", rpad(f_sist_translate(a.desc_produto), 40, ' ') desc_produto" + ", a.unidade_uso" + ", rpad(f_sist_translate(a.desc_complementar), 30, ' ') desc_complementar" + ", decode(a.data_inativo, null, 'A', 'I') inativo" + ", nvl(a.situacao_tributaria, 0) situacao_tributaria" + ", replace(ltrim(to_char(trunc(b.preco_unitario,'2'),'999999999.99')),'.','') preco_unitario" + ", f_sist_tira_char(f_fisc_ncm(a.classif_fiscal)) ncm " + "  from v_enge_produto_cadastro a, coml_pedido_itens b" + "  where a.empresa = " + this._empresa + " and b.empresa = a.empresa " + " and b.filial = " + this._filial + " and b.pedido = :pedido and a.tipo_produto <> 'S' " + " and a.produto = b.produto ";
                cn = this.Classe.ConexaoBanco();
                command = this.Classe.ConexaoComando(str3);
                command.Parameters.AddWithValue("pedido", this.v_codigo_pedido);
                command.Connection = cn;
                command.CommandType = CommandType.Text;
                try
                {
                    cn.Open();
                    OracleDataReader reader4 = command.ExecuteReader();
                    while (reader4.Read())
                    {
                        str8 = this.Classe.DBRetornaValor("select " + " replace(ltrim(to_char(trunc(nvl(b.custo_medio,0),'3'),'999999999.999')),'.','') from cust_produto_compra b" + "  where b.produto = '" + reader4["produto"].ToString().Replace("'", "''") + "' and b.empresa = " + this._empresa + " and b.filial = " + this._filial + " and rownum = 1" + "  order by ultima_atualizacao desc ");
                        str9 = reader4["inativo"].ToString();
                        str10 = reader4["situacao_tributaria"].ToString();
                        if ((str10 == "0") || (str10 == "20"))
                        {
                            str11 = "T";
                        }
                        else if ((((str10 == "10") || (str10 == "30")) || (str10 == "60")) || (str10 == "70"))
                        {
                            str11 = "F";
                        }
                        else if (str10 == "40")
                        {
                            str11 = "I";
                        }
                        else
                        {
                            str11 = "N";
                        }
                        if (str11 == "T")
                        {
                            str12 = "1700";
                        }
                        else
                        {
                            str12 = "0000";
                        }
                        string str15 = reader4["produto"].ToString().PadRight(20, ' ');
                        string str16 = reader4["desc_produto"].ToString().PadRight(40, ' ');
                        string str17 = reader4["unidade_uso"].ToString().PadRight(3, ' ');
                        string str18 = reader4["desc_complementar"].ToString().PadRight(30, ' ');
                        string str19 = reader4["ncm"].ToString().PadRight(8, ' ');
                        str13 = reader4["preco_unitario"].ToString().PadLeft(13, '0');
                        string str20 = string.Empty;
                        str2 = "005" + str15 + str16 + str17 + str18 + str20.PadRight(30, ' ') + str20.PadRight(30, ' ') + str9 + str10.PadLeft(3, '0') + str11 + str12 + "T" + str8.PadLeft(13, '0') + "UF 0 N" + str19 + "00S";
                        num++;
                        writer.WriteLine(str2);
                        str2 = "006" + str15 + "999" + str20.PadRight(7, ' ') + str13;
                        num++;
                        writer.WriteLine(str2);
                    }
                }
                catch (Exception exception4)
                {
                    MessageBox.Show("Erro: " + exception4);
                    command.Dispose();
                    cn.Dispose();
                    cn.Close();
                    writer.Close();
                    return;
                }
                command.Dispose();
                cn.Dispose();
                cn.Close();
            }
            catch
            {
                writer.Close();
                return;
            }
            // Counts 003, 004, 005 and 006 lines. One representative, the customer and three items
            // give 8, so the trailer is "0990000000008".
            string str21 = num.ToString("D10");
            str2 = "099" + str21;
            writer.WriteLine(str2);
            writer.Close();
            OracleConnection connection3 = this.Classe.ConexaoBanco();
            OracleCommand command2 = this.Classe.ConexaoComando(str3);
            connection3 = this.Classe.ConexaoBanco();
            // Marks the order as sent before the file record is inserted.
            command2 = this.Classe.ConexaoComando("update coml_pedido set gerado_arquivo_ecf = 'S' where empresa = " + this._empresa + " and filial = " + this._filial + " and pedido = :pedido");
            command2.Parameters.AddWithValue("pedido", this.v_codigo_pedido);
            try
            {
                command2.Connection = connection3;
                command2.CommandType = CommandType.Text;
                connection3.Open();
                command2.ExecuteNonQuery();
                connection3.Close();
            }
            catch (Exception exception5)
            {
                MessageBox.Show("Erro: " + exception5);
                command2.Dispose();
                connection3.Dispose();
                connection3.Close();
                return;
            }
            command2.Dispose();
            connection3.Dispose();
            connection3.Close();
            connection3 = this.Classe.ConexaoBanco();
            command2 = this.Classe.ConexaoComando(str3);
            connection3 = this.Classe.ConexaoBanco();
            command2 = this.Classe.ConexaoComando("insert into coml_arquivo_ecf (codigo, sequencia, arquivo, data_geracao, tipo_arquivo,empresa, filial, pedido)  values (" + s + ", 1, 'RM" + s + ".R', sysdate, 'REM', " + this._empresa + ", " + this._filial + ", :pedido)");
            command2.Parameters.AddWithValue("pedido", this.v_codigo_pedido);
            try
            {
                command2.Connection = connection3;
                command2.CommandType = CommandType.Text;
                connection3.Open();
                command2.ExecuteNonQuery();
                connection3.Close();
            }
            catch (Exception exception6)
            {
                MessageBox.Show("Erro: " + exception6);
                command2.Dispose();
                connection3.Dispose();
                connection3.Close();
                return;
            }
            command2.Dispose();
            connection3.Dispose();
            connection3.Close();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && (this.components != null))
            {
                this.components.Dispose();
            }
            base.Dispose(disposing);
        }

        private void InitializeComponent()
        {
            ComponentResourceManager resources = new ComponentResourceManager(typeof(Form1));
            this.tbNota = new TextBox();
            this.label1 = new Label();
            this.tbXML = new TextBox();
            this.label2 = new Label();
            this.label3 = new Label();
            this.btProdutos = new Button();
            this.bt_cond_pagto = new Button();
            base.SuspendLayout();
            this.tbNota.Location = new Point(30, 0x19);
            this.tbNota.Name = "tbNota";
            this.tbNota.Size = new Size(0x121, 20);
            this.tbNota.TabIndex = 1;
            this.label1.AutoSize = true;
            this.label1.Location = new Point(0x1b, 0x36);
            this.label1.Name = "label1";
            this.label1.Size = new Size(0x20, 13);
            this.label1.TabIndex = 2;
            this.label1.Text = "XML:";
            this.tbXML.Location = new Point(30, 70);
            this.tbXML.Name = "tbXML";
            this.tbXML.Size = new Size(0x121, 20);
            this.tbXML.TabIndex = 3;
            this.label2.AutoSize = true;
            this.label2.Location = new Point(0x1b, 9);
            this.label2.Name = "label2";
            this.label2.Size = new Size(0x30, 13);
            this.label2.TabIndex = 4;
            this.label2.Text = "Retorno:";
            this.label3.AutoSize = true;
            this.label3.Location = new Point(0x169, 9);
            this.label3.Name = "label3";
            this.label3.Size = new Size(0x3b, 13);
            this.label3.TabIndex = 5;
            this.label3.Text = "Remessas:";
            this.btProdutos.Location = new Point(0x1aa, 12);
            this.btProdutos.Name = "btProdutos";
            this.btProdutos.Size = new Size(0x6f, 0x17);
            this.btProdutos.TabIndex = 6;
            this.btProdutos.Text = "Produtos";
            this.btProdutos.UseVisualStyleBackColor = true;
            this.btProdutos.Click += new EventHandler(this.btProdutos_Click);
            this.bt_cond_pagto.Location = new Point(0x1aa, 0x2c);
            this.bt_cond_pagto.Name = "bt_cond_pagto";
            this.bt_cond_pagto.Size = new Size(0x6f, 0x17);
            this.bt_cond_pagto.TabIndex = 7;
            this.bt_cond_pagto.Text = "Condições Pagto";
            this.bt_cond_pagto.UseVisualStyleBackColor = true;
            this.bt_cond_pagto.Click += new EventHandler(this.bt_cond_pagto_Click);
            base.AutoScaleDimensions = new SizeF(6f, 13f);
            base.AutoScaleMode = AutoScaleMode.Font;
            base.ClientSize = new Size(0x231, 0x66);
            base.Controls.Add(this.bt_cond_pagto);
            base.Controls.Add(this.btProdutos);
            base.Controls.Add(this.label3);
            base.Controls.Add(this.label2);
            base.Controls.Add(this.tbXML);
            base.Controls.Add(this.label1);
            base.Controls.Add(this.tbNota);
            base.Icon = (Icon) resources.GetObject("$this.Icon");
            base.Name = "Form1";
            base.StartPosition = FormStartPosition.CenterScreen;
            this.Text = "Webservice Cupom";
            base.WindowState = FormWindowState.Minimized;
            base.Load += new EventHandler(this.Form1_Load);
            base.ResumeLayout(false);
            base.PerformLayout();
        }
    }
}
