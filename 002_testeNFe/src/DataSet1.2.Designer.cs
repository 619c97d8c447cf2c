namespace testeNFe {
    public partial class DataSet1 : global::System.Data.DataSet {
        [global::System.Serializable()]
        [global::System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class COML_NOTA_ITENSDataTable : global::System.Data.TypedTableBase<COML_NOTA_ITENSRow> {
            
            private global::System.Data.DataColumn columnEMPRESA;
            
            private global::System.Data.DataColumn columnFILIAL;
            
            private global::System.Data.DataColumn columnNOTA_FISCAL;
            
            private global::System.Data.DataColumn columnUNIDADE;
            
            private global::System.Data.DataColumn columnQTDE;
            
            private global::System.Data.DataColumn columnPRODUTO;
            
            private global::System.Data.DataColumn columnDESCRICAO;
            
            private global::System.Data.DataColumn columnCLASSIF_FISCAL;
            
            private global::System.Data.DataColumn columnPRECO_UNITARIO;
            
            private global::System.Data.DataColumn columnVALOR_ITEM;
            
            private global::System.Data.DataColumn columnPERC_IPI;
            
            private global::System.Data.DataColumn columnVALOR_IPI;
            
            private global::System.Data.DataColumn columnPERC_ICMS;
            
            private global::System.Data.DataColumn columnVALOR_ICMS;
            
            private global::System.Data.DataColumn columnPERC_ISS;
            
            private global::System.Data.DataColumn columnVALOR_ISS;
            
            private global::System.Data.DataColumn columnSERIE;
            
            private global::System.Data.DataColumn columnSALDO;
            
            private global::System.Data.DataColumn columnITEM_PEDIDO;
            
            private global::System.Data.DataColumn columnTIPO_PRODUTO;
            
            private global::System.Data.DataColumn columnPEDIDO;
            
            private global::System.Data.DataColumn columnSITUACAO_TRIBUTARIA;
            
            private global::System.Data.DataColumn columnPREV_ENTREGA;
            
            private global::System.Data.DataColumn columnCOMISSAO;
            
            private global::System.Data.DataColumn columnBASE_ICMS_SUB;
            
            private global::System.Data.DataColumn columnPERC_ICMS_SUB;
            
            private global::System.Data.DataColumn columnVALOR_ICMS_SUB;
            
            private global::System.Data.DataColumn columnTIPO_FATURAMENTO;
            
            private global::System.Data.DataColumn columnVALOR_CUSTO;
            
            private global::System.Data.DataColumn columnQTDE_ROLO;
            
            private global::System.Data.DataColumn columnTUBET;
            
            private global::System.Data.DataColumn columnFILIAL_PEDIDO;
            
            private global::System.Data.DataColumn columnVALOR_ORIGEM;
            
            private global::System.Data.DataColumn columnVALOR_DESCONTO;
            
            private global::System.Data.DataColumn columnPERC_DESCONTO;
            
            private global::System.Data.DataColumn columnMARCA;
            
            private global::System.Data.DataColumn columnDESC_PERC_IPI;
            
            private global::System.Data.DataColumn columnLOGIN_DESCONTO;
            
            private global::System.Data.DataColumn columnPERC_REDUCAO_BASE_ICMS;
            
            private global::System.Data.DataColumn columnCODIGO_NCM;
            
            private global::System.Data.DataColumn columnREPLICAR_REGISTRO;
            
            private global::System.Data.DataColumn columnVALOR_ICMS_IMPORTACAO;
            
            private global::System.Data.DataColumn columnORDEM_SERVICO;
            
            private global::System.Data.DataColumn columnORCAMENTO;
            
            private global::System.Data.DataColumn columnFILIAL_ORCAMENTO;
            
            private global::System.Data.DataColumn columnVALOR_RETIDO;
            
            private global::System.Data.DataColumn columnVALOR_FRETE;
            
            private global::System.Data.DataColumn columnVALOR_SEGURO;
            
            private global::System.Data.DataColumn columnUF_TRIBUTACAO;
            
            private global::System.Data.DataColumn columnQTDE_TRIBUTADA;
            
            private global::System.Data.DataColumn columnBASE_ICMS;
            
            private global::System.Data.DataColumn columnBASE_IPI;
            
            private global::System.Data.DataColumn columnCOD_ST_IPI;
            
            private global::System.Data.DataColumn columnCOD_ST_PIS;
            
            private global::System.Data.DataColumn columnCOD_ST_COFINS;
            
            private global::System.Data.DataColumn columnBASE_PIS;
            
            private global::System.Data.DataColumn columnPERC_PIS;
            
            private global::System.Data.DataColumn columnVALOR_PIS;
            
            private global::System.Data.DataColumn columnBASE_PIS_ST;
            
            private global::System.Data.DataColumn columnPERC_PIS_ST;
            
            private global::System.Data.DataColumn columnVALOR_PIS_ST;
            
            private global::System.Data.DataColumn columnBASE_COFINS;
            
            private global::System.Data.DataColumn columnPERC_COFINS;
            
            private global::System.Data.DataColumn columnVALOR_COFINS;
            
            private global::System.Data.DataColumn columnBASE_COFINS_ST;
            
            private global::System.Data.DataColumn columnPERC_COFINS_ST;
            
            private global::System.Data.DataColumn columnVALOR_COFINS_ST;
            
            private global::System.Data.DataColumn columnATIVA_GATILHO;
            
            private global::System.Data.DataColumn columnVALOR_IPI_NFE;
            
            private global::System.Data.DataColumn columnVALOR_ICMS_NFE;
            
            private global::System.Data.DataColumn columnEXTIPI;
            
            private global::System.Data.DataColumn columnPERC_ICMS_EXIBIDO;
            
            private global::System.Data.DataColumn columnVALOR_ICMS_EXIBIDO;
            
            private global::System.Data.DataColumn columnCFOP;
            
            private global::System.Data.DataColumn columnCFOP_SEQ;
            
            private global::System.Data.DataColumn columnQTDE_EM_PECAS;
            
            private global::System.Data.DataColumn columnVALOR_ICMS_DIFERIDO;
            
            private global::System.Data.DataColumn columnBASE_ISS;
            
            private global::System.Data.DataColumn columnBASE_IRRF;
            
            private global::System.Data.DataColumn columnVALOR_IRRF;
            
            private global::System.Data.DataColumn columnVALOR_ACRESCIMO;
            
            private global::System.Data.DataColumn columnBASE_ICMS_FRETE;
            
            private global::System.Data.DataColumn columnVALOR_ICMS_FRETE;
            
            private global::System.Data.DataColumn columnBASE_IPI_FRETE;
            
            private global::System.Data.DataColumn columnVALOR_IPI_FRETE;
            
            private global::System.Data.DataColumn columnBASE_CSLL;
            
            private global::System.Data.DataColumn columnVALOR_CSLL;
            
            private global::System.Data.DataColumn columnPERC_ICMS_FRETE;
            
            private global::System.Data.DataColumn columnPERC_IRRF;
            
            private global::System.Data.DataColumn columnPERC_CSLL;
            
            private global::System.Data.DataColumn columnVALOR_FRETE_IPI;
            
            private global::System.Data.DataColumn columnVALOR_FRETE_ICMS;
            
            private global::System.Data.DataColumn columnVALOR_DESCONTO_ICMS;
            
            private global::System.Data.DataColumn columnVALOR_ACRESCIMO_ICMS;
            
            private global::System.Data.DataColumn columnVALOR_OUTRAS_DESPESAS;
            
            private global::System.Data.DataColumn columnVALOR_OUTRAS_DESPESAS_ICMS;
            
            private global::System.Data.DataColumn columnVALOR_CONTABIL;
            
            private global::System.Data.DataColumn columnPERC_INSS;
            
            private global::System.Data.DataColumn columnVALOR_INSS;
            
            private global::System.Data.DataColumn columnBASE_IRPJ;
            
            private global::System.Data.DataColumn columnVALOR_IRPJ;
            
            private global::System.Data.DataColumn columnPERC_IRPJ;
            
            private global::System.Data.DataColumn columnVALOR_DESCONTO_ITEM;
            
            private global::System.Data.DataColumn columnVALOR_REDUCAO_BASE_ICMS;
            
            private global::System.Data.DataColumn columnVALOR_DESCONTO_IPI;
            
            private global::System.Data.DataColumn columnPERC_MVA_ST;
            
            private global::System.Data.DataColumn columnPERC_ICMS_SN;
            
            private global::System.Data.DataColumn columnBASE_ICMS_SN;
            
            private global::System.Data.DataColumn columnVALOR_ICMS_SN;
            
            private global::System.Data.DataColumn columnBASE_ICMS_ST_CALC;
            
            private global::System.Data.DataColumn columnVALOR_ICMS_ST_CALC;
            
            private global::System.Data.DataColumn columnPROTOCOLO_ST;
            
            private global::System.Data.DataColumn columnPERC_MVA_ST_CALC;
            
            private global::System.Data.DataColumn columnPERC_ALIQUOTA_ST_CALC;
            
            private global::System.Data.DataColumn columnPERC_REDUCAO_MVA;
            
            private global::System.Data.DataColumn columnVALOR_SUFRAMA;

            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public COML_NOTA_ITENSRow AddCOML_NOTA_ITENSRow(decimal EMPRESA, decimal FILIAL, decimal NOTA_FISCAL, string UNIDADE, decimal QTDE, string PRODUTO, string DESCRICAO, string CLASSIF_FISCAL, decimal PRECO_UNITARIO, decimal VALOR_ITEM, decimal PERC_IPI, decimal VALOR_IPI, decimal PERC_ICMS, decimal VALOR_ICMS, decimal PERC_ISS, decimal VALOR_ISS, string SERIE, decimal SALDO, decimal ITEM_PEDIDO, string TIPO_PRODUTO, string PEDIDO, string SITUACAO_TRIBUTARIA, System.DateTime PREV_ENTREGA, decimal COMISSAO, decimal BASE_ICMS_SUB, decimal PERC_ICMS_SUB, decimal VALOR_ICMS_SUB, string TIPO_FATURAMENTO, decimal VALOR_CUSTO, decimal QTDE_ROLO, decimal TUBET, decimal FILIAL_PEDIDO, decimal VALOR_ORIGEM, decimal VALOR_DESCONTO, decimal PERC_DESCONTO, decimal MARCA, decimal DESC_PERC_IPI, decimal LOGIN_DESCONTO, decimal PERC_REDUCAO_BASE_ICMS, string CODIGO_NCM, string REPLICAR_REGISTRO, decimal VALOR_ICMS_IMPORTACAO, decimal ORDEM_SERVICO, decimal ORCAMENTO, decimal FILIAL_ORCAMENTO, decimal VALOR_RETIDO, decimal VALOR_FRETE, decimal VALOR_SEGURO, string UF_TRIBUTACAO, decimal QTDE_TRIBUTADA, decimal BASE_ICMS, decimal BASE_IPI, string COD_ST_IPI, string COD_ST_PIS, string COD_ST_COFINS, decimal BASE_PIS, decimal PERC_PIS, decimal VALOR_PIS, decimal BASE_PIS_ST, decimal PERC_PIS_ST, decimal VALOR_PIS_ST, decimal BASE_COFINS, decimal PERC_COFINS, decimal VALOR_COFINS, decimal BASE_COFINS_ST, decimal PERC_COFINS_ST, decimal VALOR_COFINS_ST, string ATIVA_GATILHO, decimal VALOR_IPI_NFE, decimal VALOR_ICMS_NFE, string EXTIPI, decimal PERC_ICMS_EXIBIDO, decimal VALOR_ICMS_EXIBIDO, decimal CFOP, decimal CFOP_SEQ, decimal QTDE_EM_PECAS, decimal VALOR_ICMS_DIFERIDO, decimal BASE_ISS, decimal BASE_IRRF, decimal VALOR_IRRF, decimal VALOR_ACRESCIMO, decimal BASE_ICMS_FRETE, decimal VALOR_ICMS_FRETE, decimal BASE_IPI_FRETE, decimal VALOR_IPI_FRETE, decimal BASE_CSLL, decimal VALOR_CSLL, decimal PERC_ICMS_FRETE, decimal PERC_IRRF, decimal PERC_CSLL, decimal VALOR_FRETE_IPI, decimal VALOR_FRETE_ICMS, decimal VALOR_DESCONTO_ICMS, decimal VALOR_ACRESCIMO_ICMS, decimal VALOR_OUTRAS_DESPESAS, decimal VALOR_OUTRAS_DESPESAS_ICMS, decimal VALOR_CONTABIL, decimal PERC_INSS, decimal VALOR_INSS, decimal BASE_IRPJ, decimal VALOR_IRPJ, decimal PERC_IRPJ, decimal VALOR_DESCONTO_ITEM, decimal VALOR_REDUCAO_BASE_ICMS, decimal VALOR_DESCONTO_IPI, decimal PERC_MVA_ST, decimal PERC_ICMS_SN, decimal BASE_ICMS_SN, decimal VALOR_ICMS_SN, decimal BASE_ICMS_ST_CALC, decimal VALOR_ICMS_ST_CALC, string PROTOCOLO_ST, decimal PERC_MVA_ST_CALC, decimal PERC_ALIQUOTA_ST_CALC, decimal PERC_REDUCAO_MVA, decimal VALOR_SUFRAMA) {
                COML_NOTA_ITENSRow rowCOML_NOTA_ITENSRow = ((COML_NOTA_ITENSRow)(this.NewRow()));
                object[] columnValuesArray = new object[] {
                        EMPRESA,
                        FILIAL,
                        NOTA_FISCAL,
                        UNIDADE,
                        QTDE,
                        PRODUTO,
                        DESCRICAO,
                        CLASSIF_FISCAL,
                        PRECO_UNITARIO,
                        VALOR_ITEM,
                        PERC_IPI,
                        VALOR_IPI,
                        PERC_ICMS,
                        VALOR_ICMS,
                        PERC_ISS,
                        VALOR_ISS,
                        SERIE,
                        SALDO,
                        ITEM_PEDIDO,
                        TIPO_PRODUTO,
                        PEDIDO,
                        SITUACAO_TRIBUTARIA,
                        PREV_ENTREGA,
                        COMISSAO,
                        BASE_ICMS_SUB,
                        PERC_ICMS_SUB,
                        VALOR_ICMS_SUB,
                        TIPO_FATURAMENTO,
                        VALOR_CUSTO,
                        QTDE_ROLO,
                        TUBET,
                        FILIAL_PEDIDO,
                        VALOR_ORIGEM,
                        VALOR_DESCONTO,
                        PERC_DESCONTO,
                        MARCA,
                        DESC_PERC_IPI,
                        LOGIN_DESCONTO,
                        PERC_REDUCAO_BASE_ICMS,
                        CODIGO_NCM,
                        REPLICAR_REGISTRO,
                        VALOR_ICMS_IMPORTACAO,
                        ORDEM_SERVICO,
                        ORCAMENTO,
                        FILIAL_ORCAMENTO,
                        VALOR_RETIDO,
                        VALOR_FRETE,
                        VALOR_SEGURO,
                        UF_TRIBUTACAO,
                        QTDE_TRIBUTADA,
                        BASE_ICMS,
                        BASE_IPI,
                        COD_ST_IPI,
                        COD_ST_PIS,
                        COD_ST_COFINS,
                        BASE_PIS,
                        PERC_PIS,
                        VALOR_PIS,
                        BASE_PIS_ST,
                        PERC_PIS_ST,
                        VALOR_PIS_ST,
                        BASE_COFINS,
                        PERC_COFINS,
                        VALOR_COFINS,
                        BASE_COFINS_ST,
                        PERC_COFINS_ST,
                        VALOR_COFINS_ST,
                        ATIVA_GATILHO,
                        VALOR_IPI_NFE,
                        VALOR_ICMS_NFE,
                        EXTIPI,
                        PERC_ICMS_EXIBIDO,
                        VALOR_ICMS_EXIBIDO,
                        CFOP,
                        CFOP_SEQ,
                        QTDE_EM_PECAS,
                        VALOR_ICMS_DIFERIDO,
                        BASE_ISS,
                        BASE_IRRF,
                        VALOR_IRRF,
                        VALOR_ACRESCIMO,
                        BASE_ICMS_FRETE,
                        VALOR_ICMS_FRETE,
                        BASE_IPI_FRETE,
                        VALOR_IPI_FRETE,
                        BASE_CSLL,
                        VALOR_CSLL,
                        PERC_ICMS_FRETE,
                        PERC_IRRF,
                        PERC_CSLL,
                        VALOR_FRETE_IPI,
                        VALOR_FRETE_ICMS,
                        VALOR_DESCONTO_ICMS,
                        VALOR_ACRESCIMO_ICMS,
                        VALOR_OUTRAS_DESPESAS,
                        VALOR_OUTRAS_DESPESAS_ICMS,
                        VALOR_CONTABIL,
                        PERC_INSS,
                        VALOR_INSS,
                        BASE_IRPJ,
                        VALOR_IRPJ,
                        PERC_IRPJ,
                        VALOR_DESCONTO_ITEM,
                        VALOR_REDUCAO_BASE_ICMS,
                        VALOR_DESCONTO_IPI,
                        PERC_MVA_ST,
                        PERC_ICMS_SN,
                        BASE_ICMS_SN,
                        VALOR_ICMS_SN,
                        BASE_ICMS_ST_CALC,
                        VALOR_ICMS_ST_CALC,
                        PROTOCOLO_ST,
                        PERC_MVA_ST_CALC,
                        PERC_ALIQUOTA_ST_CALC,
                        PERC_REDUCAO_MVA,
                        VALOR_SUFRAMA};
                rowCOML_NOTA_ITENSRow.ItemArray = columnValuesArray;
                this.Rows.Add(rowCOML_NOTA_ITENSRow);
                return rowCOML_NOTA_ITENSRow;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public override global::System.Data.DataTable Clone() {
                COML_NOTA_ITENSDataTable cln = ((COML_NOTA_ITENSDataTable)(base.Clone()));
                cln.InitVars();
                return cln;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataTable CreateInstance() {
                return new COML_NOTA_ITENSDataTable();
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal void InitVars() {
                this.columnEMPRESA = base.Columns["EMPRESA"];
                this.columnFILIAL = base.Columns["FILIAL"];
                this.columnNOTA_FISCAL = base.Columns["NOTA_FISCAL"];
                this.columnUNIDADE = base.Columns["UNIDADE"];
                this.columnQTDE = base.Columns["QTDE"];
                this.columnPRODUTO = base.Columns["PRODUTO"];
                this.columnDESCRICAO = base.Columns["DESCRICAO"];
                this.columnCLASSIF_FISCAL = base.Columns["CLASSIF_FISCAL"];
                this.columnPRECO_UNITARIO = base.Columns["PRECO_UNITARIO"];
                this.columnVALOR_ITEM = base.Columns["VALOR_ITEM"];
                this.columnPERC_IPI = base.Columns["PERC_IPI"];
                this.columnVALOR_IPI = base.Columns["VALOR_IPI"];
                this.columnPERC_ICMS = base.Columns["PERC_ICMS"];
                this.columnVALOR_ICMS = base.Columns["VALOR_ICMS"];
                this.columnPERC_ISS = base.Columns["PERC_ISS"];
                this.columnVALOR_ISS = base.Columns["VALOR_ISS"];
                this.columnSERIE = base.Columns["SERIE"];
                this.columnSALDO = base.Columns["SALDO"];
                this.columnITEM_PEDIDO = base.Columns["ITEM_PEDIDO"];
                this.columnTIPO_PRODUTO = base.Columns["TIPO_PRODUTO"];
                this.columnPEDIDO = base.Columns["PEDIDO"];
                this.columnSITUACAO_TRIBUTARIA = base.Columns["SITUACAO_TRIBUTARIA"];
                this.columnPREV_ENTREGA = base.Columns["PREV_ENTREGA"];
                this.columnCOMISSAO = base.Columns["COMISSAO"];
                this.columnBASE_ICMS_SUB = base.Columns["BASE_ICMS_SUB"];
                this.columnPERC_ICMS_SUB = base.Columns["PERC_ICMS_SUB"];
                this.columnVALOR_ICMS_SUB = base.Columns["VALOR_ICMS_SUB"];
                this.columnTIPO_FATURAMENTO = base.Columns["TIPO_FATURAMENTO"];
                this.columnVALOR_CUSTO = base.Columns["VALOR_CUSTO"];
                this.columnQTDE_ROLO = base.Columns["QTDE_ROLO"];
                this.columnTUBET = base.Columns["TUBET"];
                this.columnFILIAL_PEDIDO = base.Columns["FILIAL_PEDIDO"];
                this.columnVALOR_ORIGEM = base.Columns["VALOR_ORIGEM"];
                this.columnVALOR_DESCONTO = base.Columns["VALOR_DESCONTO"];
                this.columnPERC_DESCONTO = base.Columns["PERC_DESCONTO"];
                this.columnMARCA = base.Columns["MARCA"];
                this.columnDESC_PERC_IPI = base.Columns["DESC_PERC_IPI"];
                this.columnLOGIN_DESCONTO = base.Columns["LOGIN_DESCONTO"];
                this.columnPERC_REDUCAO_BASE_ICMS = base.Columns["PERC_REDUCAO_BASE_ICMS"];
                this.columnCODIGO_NCM = base.Columns["CODIGO_NCM"];
                this.columnREPLICAR_REGISTRO = base.Columns["REPLICAR_REGISTRO"];
                this.columnVALOR_ICMS_IMPORTACAO = base.Columns["VALOR_ICMS_IMPORTACAO"];
                this.columnORDEM_SERVICO = base.Columns["ORDEM_SERVICO"];
                this.columnORCAMENTO = base.Columns["ORCAMENTO"];
                this.columnFILIAL_ORCAMENTO = base.Columns["FILIAL_ORCAMENTO"];
                this.columnVALOR_RETIDO = base.Columns["VALOR_RETIDO"];
                this.columnVALOR_FRETE = base.Columns["VALOR_FRETE"];
                this.columnVALOR_SEGURO = base.Columns["VALOR_SEGURO"];
                this.columnUF_TRIBUTACAO = base.Columns["UF_TRIBUTACAO"];
                this.columnQTDE_TRIBUTADA = base.Columns["QTDE_TRIBUTADA"];
                this.columnBASE_ICMS = base.Columns["BASE_ICMS"];
                this.columnBASE_IPI = base.Columns["BASE_IPI"];
                this.columnCOD_ST_IPI = base.Columns["COD_ST_IPI"];
                this.columnCOD_ST_PIS = base.Columns["COD_ST_PIS"];
                this.columnCOD_ST_COFINS = base.Columns["COD_ST_COFINS"];
                this.columnBASE_PIS = base.Columns["BASE_PIS"];
                this.columnPERC_PIS = base.Columns["PERC_PIS"];
                this.columnVALOR_PIS = base.Columns["VALOR_PIS"];
                this.columnBASE_PIS_ST = base.Columns["BASE_PIS_ST"];
                this.columnPERC_PIS_ST = base.Columns["PERC_PIS_ST"];
                this.columnVALOR_PIS_ST = base.Columns["VALOR_PIS_ST"];
                this.columnBASE_COFINS = base.Columns["BASE_COFINS"];
                this.columnPERC_COFINS = base.Columns["PERC_COFINS"];
                this.columnVALOR_COFINS = base.Columns["VALOR_COFINS"];
                this.columnBASE_COFINS_ST = base.Columns["BASE_COFINS_ST"];
                this.columnPERC_COFINS_ST = base.Columns["PERC_COFINS_ST"];
                this.columnVALOR_COFINS_ST = base.Columns["VALOR_COFINS_ST"];
                this.columnATIVA_GATILHO = base.Columns["ATIVA_GATILHO"];
                this.columnVALOR_IPI_NFE = base.Columns["VALOR_IPI_NFE"];
                this.columnVALOR_ICMS_NFE = base.Columns["VALOR_ICMS_NFE"];
                this.columnEXTIPI = base.Columns["EXTIPI"];
                this.columnPERC_ICMS_EXIBIDO = base.Columns["PERC_ICMS_EXIBIDO"];
                this.columnVALOR_ICMS_EXIBIDO = base.Columns["VALOR_ICMS_EXIBIDO"];
                this.columnCFOP = base.Columns["CFOP"];
                this.columnCFOP_SEQ = base.Columns["CFOP_SEQ"];
                this.columnQTDE_EM_PECAS = base.Columns["QTDE_EM_PECAS"];
                this.columnVALOR_ICMS_DIFERIDO = base.Columns["VALOR_ICMS_DIFERIDO"];
                this.columnBASE_ISS = base.Columns["BASE_ISS"];
                this.columnBASE_IRRF = base.Columns["BASE_IRRF"];
                this.columnVALOR_IRRF = base.Columns["VALOR_IRRF"];
                this.columnVALOR_ACRESCIMO = base.Columns["VALOR_ACRESCIMO"];
                this.columnBASE_ICMS_FRETE = base.Columns["BASE_ICMS_FRETE"];
                this.columnVALOR_ICMS_FRETE = base.Columns["VALOR_ICMS_FRETE"];
                this.columnBASE_IPI_FRETE = base.Columns["BASE_IPI_FRETE"];
                this.columnVALOR_IPI_FRETE = base.Columns["VALOR_IPI_FRETE"];
                this.columnBASE_CSLL = base.Columns["BASE_CSLL"];
                this.columnVALOR_CSLL = base.Columns["VALOR_CSLL"];
                this.columnPERC_ICMS_FRETE = base.Columns["PERC_ICMS_FRETE"];
                this.columnPERC_IRRF = base.Columns["PERC_IRRF"];
                this.columnPERC_CSLL = base.Columns["PERC_CSLL"];
                this.columnVALOR_FRETE_IPI = base.Columns["VALOR_FRETE_IPI"];
                this.columnVALOR_FRETE_ICMS = base.Columns["VALOR_FRETE_ICMS"];
                this.columnVALOR_DESCONTO_ICMS = base.Columns["VALOR_DESCONTO_ICMS"];
                this.columnVALOR_ACRESCIMO_ICMS = base.Columns["VALOR_ACRESCIMO_ICMS"];
                this.columnVALOR_OUTRAS_DESPESAS = base.Columns["VALOR_OUTRAS_DESPESAS"];
                this.columnVALOR_OUTRAS_DESPESAS_ICMS = base.Columns["VALOR_OUTRAS_DESPESAS_ICMS"];
                this.columnVALOR_CONTABIL = base.Columns["VALOR_CONTABIL"];
                this.columnPERC_INSS = base.Columns["PERC_INSS"];
                this.columnVALOR_INSS = base.Columns["VALOR_INSS"];
                this.columnBASE_IRPJ = base.Columns["BASE_IRPJ"];
                this.columnVALOR_IRPJ = base.Columns["VALOR_IRPJ"];
                this.columnPERC_IRPJ = base.Columns["PERC_IRPJ"];
                this.columnVALOR_DESCONTO_ITEM = base.Columns["VALOR_DESCONTO_ITEM"];
                this.columnVALOR_REDUCAO_BASE_ICMS = base.Columns["VALOR_REDUCAO_BASE_ICMS"];
                this.columnVALOR_DESCONTO_IPI = base.Columns["VALOR_DESCONTO_IPI"];
                this.columnPERC_MVA_ST = base.Columns["PERC_MVA_ST"];
                this.columnPERC_ICMS_SN = base.Columns["PERC_ICMS_SN"];
                this.columnBASE_ICMS_SN = base.Columns["BASE_ICMS_SN"];
                this.columnVALOR_ICMS_SN = base.Columns["VALOR_ICMS_SN"];
                this.columnBASE_ICMS_ST_CALC = base.Columns["BASE_ICMS_ST_CALC"];
                this.columnVALOR_ICMS_ST_CALC = base.Columns["VALOR_ICMS_ST_CALC"];
                this.columnPROTOCOLO_ST = base.Columns["PROTOCOLO_ST"];
                this.columnPERC_MVA_ST_CALC = base.Columns["PERC_MVA_ST_CALC"];
                this.columnPERC_ALIQUOTA_ST_CALC = base.Columns["PERC_ALIQUOTA_ST_CALC"];
                this.columnPERC_REDUCAO_MVA = base.Columns["PERC_REDUCAO_MVA"];
                this.columnVALOR_SUFRAMA = base.Columns["VALOR_SUFRAMA"];
            }
        }
    }
}

#pragma warning restore 1591
