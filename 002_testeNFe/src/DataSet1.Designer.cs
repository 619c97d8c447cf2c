namespace testeNFe
{
    public partial class DataSet1
    {
        [System.Serializable]
        [System.Xml.Serialization.XmlSchemaProvider("GetTypedTableSchema")]
        [System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class SIST_CORRENTISTADataTable : System.Data.TypedTableBase<SIST_CORRENTISTARow>
        {
            private System.Data.DataColumn columnCPF_CNPJ;
            private System.Data.DataColumn columnNOME;
            private System.Data.DataColumn columnENDERECO;
            private System.Data.DataColumn columnBAIRRO;
            private System.Data.DataColumn columnCIDADE;
            private System.Data.DataColumn columnCEP;
            private System.Data.DataColumn columnFONE;
            private System.Data.DataColumn columnCELULAR;
            private System.Data.DataColumn columnFAX;
            private System.Data.DataColumn columnE_MAIL;
            private System.Data.DataColumn columnBANCO;
            private System.Data.DataColumn columnAGENCIA;
            private System.Data.DataColumn columnCONTA;
            private System.Data.DataColumn columnOBS;
            private System.Data.DataColumn columnINSC_ESTADUAL;
            private System.Data.DataColumn columnBLOQUEADO;
            private System.Data.DataColumn columnBAIXA;
            private System.Data.DataColumn columnDATA_CADASTRO;
            private System.Data.DataColumn columnHOME_PAGE;
            private System.Data.DataColumn columnNOME_FANTASIA;
            private System.Data.DataColumn columnDIGITO_CONTA;
            private System.Data.DataColumn columnDIGITO_AGENCIA;
            private System.Data.DataColumn columnGRUPO_ECONOMICO;
            private System.Data.DataColumn columnCODIGO;
            private System.Data.DataColumn columnCODIGO_TEMP;
            private System.Data.DataColumn columnPESSOA_CONTATO;
            private System.Data.DataColumn columnMOTIVO_BLOQUEIO;
            private System.Data.DataColumn columnDATA_BLOQUEIO;
            private System.Data.DataColumn columnUSUARIO_BLOQUEIO;
            private System.Data.DataColumn columnNUMERO;
            private System.Data.DataColumn columnCOMPLEMENTO;
            private System.Data.DataColumn columnINSC_MUNICIPAL;
            private System.Data.DataColumn columnDDD_CELULAR;
            private System.Data.DataColumn columnDDD_FAX;
            private System.Data.DataColumn columnDDD_FONE;
            private System.Data.DataColumn columnFONE_2;
            private System.Data.DataColumn columnDDD_FONE_2;
            private System.Data.DataColumn columnLOGIN;
            private System.Data.DataColumn columnNOME_TITULO_CONTA;
            private System.Data.DataColumn columnCAIXA_POSTAL;
            private System.Data.DataColumn columnRG;
            private System.Data.DataColumn columnCOMISSAO;
            private System.Data.DataColumn columnREPLICAR_REGISTRO;
            private System.Data.DataColumn columnCODIGO_ENDERECO;
            private System.Data.DataColumn columnLOCAL_COBRANCA;
            private System.Data.DataColumn columnAVALISTA;
            private System.Data.DataColumn columnUSUARIO_CADASTRO;
            private System.Data.DataColumn columnDATA_ALTERACAO;
            private System.Data.DataColumn columnOPTANTE_SIMPLES;
            private System.Data.DataColumn columnBANCO_2;
            private System.Data.DataColumn columnAGENCIA_2;
            private System.Data.DataColumn columnDIGITO_AGENCIA_2;
            private System.Data.DataColumn columnCONTA_2;
            private System.Data.DataColumn columnDIGITO_CONTA_2;
            private System.Data.DataColumn columnNOME_TITULAR_CONTA_2;

            [System.Diagnostics.DebuggerNonUserCode]
            public SIST_CORRENTISTADataTable()
            {
                this.TableName = "SIST_CORRENTISTA";
                this.BeginInit();
                this.InitClass();
                this.EndInit();
            }

            [System.Diagnostics.DebuggerNonUserCode]
            internal SIST_CORRENTISTADataTable(System.Data.DataTable table)
            {
                this.TableName = table.TableName;
                if (table.CaseSensitive != table.DataSet.CaseSensitive)
                {
                    this.CaseSensitive = table.CaseSensitive;
                }
                if (table.Locale.ToString() != table.DataSet.Locale.ToString())
                {
                    this.Locale = table.Locale;
                }
                if (table.Namespace != table.DataSet.Namespace)
                {
                    this.Namespace = table.Namespace;
                }
                this.Prefix = table.Prefix;
                this.MinimumCapacity = table.MinimumCapacity;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            protected SIST_CORRENTISTADataTable(System.Runtime.Serialization.SerializationInfo info, System.Runtime.Serialization.StreamingContext context)
                : base(info, context)
            {
                this.InitVars();
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn CPF_CNPJColumn { get { return this.columnCPF_CNPJ; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn NOMEColumn { get { return this.columnNOME; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn ENDERECOColumn { get { return this.columnENDERECO; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn BAIRROColumn { get { return this.columnBAIRRO; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn CIDADEColumn { get { return this.columnCIDADE; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn CEPColumn { get { return this.columnCEP; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn FONEColumn { get { return this.columnFONE; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn CELULARColumn { get { return this.columnCELULAR; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn FAXColumn { get { return this.columnFAX; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn E_MAILColumn { get { return this.columnE_MAIL; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn BANCOColumn { get { return this.columnBANCO; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn AGENCIAColumn { get { return this.columnAGENCIA; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn CONTAColumn { get { return this.columnCONTA; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn OBSColumn { get { return this.columnOBS; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn INSC_ESTADUALColumn { get { return this.columnINSC_ESTADUAL; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn BLOQUEADOColumn { get { return this.columnBLOQUEADO; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn BAIXAColumn { get { return this.columnBAIXA; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn DATA_CADASTROColumn { get { return this.columnDATA_CADASTRO; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn HOME_PAGEColumn { get { return this.columnHOME_PAGE; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn NOME_FANTASIAColumn { get { return this.columnNOME_FANTASIA; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn DIGITO_CONTAColumn { get { return this.columnDIGITO_CONTA; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn DIGITO_AGENCIAColumn { get { return this.columnDIGITO_AGENCIA; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn GRUPO_ECONOMICOColumn { get { return this.columnGRUPO_ECONOMICO; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn CODIGOColumn { get { return this.columnCODIGO; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn CODIGO_TEMPColumn { get { return this.columnCODIGO_TEMP; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn PESSOA_CONTATOColumn { get { return this.columnPESSOA_CONTATO; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn MOTIVO_BLOQUEIOColumn { get { return this.columnMOTIVO_BLOQUEIO; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn DATA_BLOQUEIOColumn { get { return this.columnDATA_BLOQUEIO; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn USUARIO_BLOQUEIOColumn { get { return this.columnUSUARIO_BLOQUEIO; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn NUMEROColumn { get { return this.columnNUMERO; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn COMPLEMENTOColumn { get { return this.columnCOMPLEMENTO; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn INSC_MUNICIPALColumn { get { return this.columnINSC_MUNICIPAL; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn DDD_CELULARColumn { get { return this.columnDDD_CELULAR; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn DDD_FAXColumn { get { return this.columnDDD_FAX; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn DDD_FONEColumn { get { return this.columnDDD_FONE; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn FONE_2Column { get { return this.columnFONE_2; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn DDD_FONE_2Column { get { return this.columnDDD_FONE_2; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn LOGINColumn { get { return this.columnLOGIN; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn NOME_TITULO_CONTAColumn { get { return this.columnNOME_TITULO_CONTA; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn CAIXA_POSTALColumn { get { return this.columnCAIXA_POSTAL; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn RGColumn { get { return this.columnRG; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn COMISSAOColumn { get { return this.columnCOMISSAO; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn REPLICAR_REGISTROColumn { get { return this.columnREPLICAR_REGISTRO; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn CODIGO_ENDERECOColumn { get { return this.columnCODIGO_ENDERECO; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn LOCAL_COBRANCAColumn { get { return this.columnLOCAL_COBRANCA; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn AVALISTAColumn { get { return this.columnAVALISTA; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn USUARIO_CADASTROColumn { get { return this.columnUSUARIO_CADASTRO; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn DATA_ALTERACAOColumn { get { return this.columnDATA_ALTERACAO; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn OPTANTE_SIMPLESColumn { get { return this.columnOPTANTE_SIMPLES; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn BANCO_2Column { get { return this.columnBANCO_2; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn AGENCIA_2Column { get { return this.columnAGENCIA_2; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn DIGITO_AGENCIA_2Column { get { return this.columnDIGITO_AGENCIA_2; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn CONTA_2Column { get { return this.columnCONTA_2; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn DIGITO_CONTA_2Column { get { return this.columnDIGITO_CONTA_2; } }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataColumn NOME_TITULAR_CONTA_2Column { get { return this.columnNOME_TITULAR_CONTA_2; } }

            [System.Diagnostics.DebuggerNonUserCode]
            [System.ComponentModel.Browsable(false)]
            public int Count
            {
                get { return this.Rows.Count; }
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public SIST_CORRENTISTARow this[int index]
            {
                get { return (SIST_CORRENTISTARow)this.Rows[index]; }
            }

            public event SIST_CORRENTISTARowChangeEventHandler SIST_CORRENTISTARowChanging;

            public event SIST_CORRENTISTARowChangeEventHandler SIST_CORRENTISTARowChanged;

            public event SIST_CORRENTISTARowChangeEventHandler SIST_CORRENTISTARowDeleting;

            public event SIST_CORRENTISTARowChangeEventHandler SIST_CORRENTISTARowDeleted;

            [System.Diagnostics.DebuggerNonUserCode]
            public void AddSIST_CORRENTISTARow(SIST_CORRENTISTARow row)
            {
                this.Rows.Add(row);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public SIST_CORRENTISTARow AddSIST_CORRENTISTARow(string CPF_CNPJ, string NOME, string ENDERECO, string BAIRRO, decimal CIDADE, string CEP, string FONE, string CELULAR, string FAX, string E_MAIL, decimal BANCO, string AGENCIA, string CONTA, string OBS, string INSC_ESTADUAL, string BLOQUEADO, System.DateTime BAIXA, System.DateTime DATA_CADASTRO, string HOME_PAGE, string NOME_FANTASIA, string DIGITO_CONTA, string DIGITO_AGENCIA, decimal GRUPO_ECONOMICO, COML_NOTARow parentCOML_NOTARowByCOML_NOTA_SIST_CORRENTISTA, decimal CODIGO_TEMP, string PESSOA_CONTATO, string MOTIVO_BLOQUEIO, System.DateTime DATA_BLOQUEIO, decimal USUARIO_BLOQUEIO, string NUMERO, string COMPLEMENTO, decimal INSC_MUNICIPAL, decimal DDD_CELULAR, decimal DDD_FAX, decimal DDD_FONE, string FONE_2, decimal DDD_FONE_2, decimal LOGIN, string NOME_TITULO_CONTA, string CAIXA_POSTAL, string RG, decimal COMISSAO, string REPLICAR_REGISTRO, decimal CODIGO_ENDERECO, string LOCAL_COBRANCA, string AVALISTA, decimal USUARIO_CADASTRO, System.DateTime DATA_ALTERACAO, string OPTANTE_SIMPLES, decimal BANCO_2, string AGENCIA_2, string DIGITO_AGENCIA_2, string CONTA_2, string DIGITO_CONTA_2, string NOME_TITULAR_CONTA_2)
            {
                SIST_CORRENTISTARow rowSIST_CORRENTISTARow = (SIST_CORRENTISTARow)this.NewRow();
                object[] columnValuesArray = new object[] {
                        CPF_CNPJ,
                        NOME,
                        ENDERECO,
                        BAIRRO,
                        CIDADE,
                        CEP,
                        FONE,
                        CELULAR,
                        FAX,
                        E_MAIL,
                        BANCO,
                        AGENCIA,
                        CONTA,
                        OBS,
                        INSC_ESTADUAL,
                        BLOQUEADO,
                        BAIXA,
                        DATA_CADASTRO,
                        HOME_PAGE,
                        NOME_FANTASIA,
                        DIGITO_CONTA,
                        DIGITO_AGENCIA,
                        GRUPO_ECONOMICO,
                        null,
                        CODIGO_TEMP,
                        PESSOA_CONTATO,
                        MOTIVO_BLOQUEIO,
                        DATA_BLOQUEIO,
                        USUARIO_BLOQUEIO,
                        NUMERO,
                        COMPLEMENTO,
                        INSC_MUNICIPAL,
                        DDD_CELULAR,
                        DDD_FAX,
                        DDD_FONE,
                        FONE_2,
                        DDD_FONE_2,
                        LOGIN,
                        NOME_TITULO_CONTA,
                        CAIXA_POSTAL,
                        RG,
                        COMISSAO,
                        REPLICAR_REGISTRO,
                        CODIGO_ENDERECO,
                        LOCAL_COBRANCA,
                        AVALISTA,
                        USUARIO_CADASTRO,
                        DATA_ALTERACAO,
                        OPTANTE_SIMPLES,
                        BANCO_2,
                        AGENCIA_2,
                        DIGITO_AGENCIA_2,
                        CONTA_2,
                        DIGITO_CONTA_2,
                        NOME_TITULAR_CONTA_2};
                if (parentCOML_NOTARowByCOML_NOTA_SIST_CORRENTISTA != null)
                {
                    columnValuesArray[23] = parentCOML_NOTARowByCOML_NOTA_SIST_CORRENTISTA[53];
                }
                rowSIST_CORRENTISTARow.ItemArray = columnValuesArray;
                this.Rows.Add(rowSIST_CORRENTISTARow);
                return rowSIST_CORRENTISTARow;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public SIST_CORRENTISTARow FindByCODIGO(decimal CODIGO)
            {
                return (SIST_CORRENTISTARow)this.Rows.Find(new object[] { CODIGO });
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public override System.Data.DataTable Clone()
            {
                SIST_CORRENTISTADataTable cln = (SIST_CORRENTISTADataTable)base.Clone();
                cln.InitVars();
                return cln;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            protected override System.Data.DataTable CreateInstance()
            {
                return new SIST_CORRENTISTADataTable();
            }

            [System.Diagnostics.DebuggerNonUserCode]
            internal void InitVars()
            {
                this.columnCPF_CNPJ = this.Columns["CPF_CNPJ"];
                this.columnNOME = this.Columns["NOME"];
                this.columnENDERECO = this.Columns["ENDERECO"];
                this.columnBAIRRO = this.Columns["BAIRRO"];
                this.columnCIDADE = this.Columns["CIDADE"];
                this.columnCEP = this.Columns["CEP"];
                this.columnFONE = this.Columns["FONE"];
                this.columnCELULAR = this.Columns["CELULAR"];
                this.columnFAX = this.Columns["FAX"];
                this.columnE_MAIL = this.Columns["E_MAIL"];
                this.columnBANCO = this.Columns["BANCO"];
                this.columnAGENCIA = this.Columns["AGENCIA"];
                this.columnCONTA = this.Columns["CONTA"];
                this.columnOBS = this.Columns["OBS"];
                this.columnINSC_ESTADUAL = this.Columns["INSC_ESTADUAL"];
                this.columnBLOQUEADO = this.Columns["BLOQUEADO"];
                this.columnBAIXA = this.Columns["BAIXA"];
                this.columnDATA_CADASTRO = this.Columns["DATA_CADASTRO"];
                this.columnHOME_PAGE = this.Columns["HOME_PAGE"];
                this.columnNOME_FANTASIA = this.Columns["NOME_FANTASIA"];
                this.columnDIGITO_CONTA = this.Columns["DIGITO_CONTA"];
                this.columnDIGITO_AGENCIA = this.Columns["DIGITO_AGENCIA"];
                this.columnGRUPO_ECONOMICO = this.Columns["GRUPO_ECONOMICO"];
                this.columnCODIGO = this.Columns["CODIGO"];
                this.columnCODIGO_TEMP = this.Columns["CODIGO_TEMP"];
                this.columnPESSOA_CONTATO = this.Columns["PESSOA_CONTATO"];
                this.columnMOTIVO_BLOQUEIO = this.Columns["MOTIVO_BLOQUEIO"];
                this.columnDATA_BLOQUEIO = this.Columns["DATA_BLOQUEIO"];
                this.columnUSUARIO_BLOQUEIO = this.Columns["USUARIO_BLOQUEIO"];
                this.columnNUMERO = this.Columns["NUMERO"];
                this.columnCOMPLEMENTO = this.Columns["COMPLEMENTO"];
                this.columnINSC_MUNICIPAL = this.Columns["INSC_MUNICIPAL"];
                this.columnDDD_CELULAR = this.Columns["DDD_CELULAR"];
                this.columnDDD_FAX = this.Columns["DDD_FAX"];
                this.columnDDD_FONE = this.Columns["DDD_FONE"];
                this.columnFONE_2 = this.Columns["FONE_2"];
                this.columnDDD_FONE_2 = this.Columns["DDD_FONE_2"];
                this.columnLOGIN = this.Columns["LOGIN"];
                this.columnNOME_TITULO_CONTA = this.Columns["NOME_TITULO_CONTA"];
                this.columnCAIXA_POSTAL = this.Columns["CAIXA_POSTAL"];
                this.columnRG = this.Columns["RG"];
                this.columnCOMISSAO = this.Columns["COMISSAO"];
                this.columnREPLICAR_REGISTRO = this.Columns["REPLICAR_REGISTRO"];
                this.columnCODIGO_ENDERECO = this.Columns["CODIGO_ENDERECO"];
                this.columnLOCAL_COBRANCA = this.Columns["LOCAL_COBRANCA"];
                this.columnAVALISTA = this.Columns["AVALISTA"];
                this.columnUSUARIO_CADASTRO = this.Columns["USUARIO_CADASTRO"];
                this.columnDATA_ALTERACAO = this.Columns["DATA_ALTERACAO"];
                this.columnOPTANTE_SIMPLES = this.Columns["OPTANTE_SIMPLES"];
                this.columnBANCO_2 = this.Columns["BANCO_2"];
                this.columnAGENCIA_2 = this.Columns["AGENCIA_2"];
                this.columnDIGITO_AGENCIA_2 = this.Columns["DIGITO_AGENCIA_2"];
                this.columnCONTA_2 = this.Columns["CONTA_2"];
                this.columnDIGITO_CONTA_2 = this.Columns["DIGITO_CONTA_2"];
                this.columnNOME_TITULAR_CONTA_2 = this.Columns["NOME_TITULAR_CONTA_2"];
            }
        }
    }
}
