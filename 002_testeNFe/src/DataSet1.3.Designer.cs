namespace testeNFe {
    
    
    public partial class DataSet1 : global::System.Data.DataSet {
        public partial class COML_NOTA_ITENSDataTable : global::System.Data.TypedTableBase<COML_NOTA_ITENSRow> {
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            private void InitClass() {
                this.columnEMPRESA = new global::System.Data.DataColumn("EMPRESA", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnEMPRESA);
                this.columnFILIAL = new global::System.Data.DataColumn("FILIAL", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnFILIAL);
                this.columnNOTA_FISCAL = new global::System.Data.DataColumn("NOTA_FISCAL", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNOTA_FISCAL);
                this.columnUNIDADE = new global::System.Data.DataColumn("UNIDADE", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnUNIDADE);
                this.columnQTDE = new global::System.Data.DataColumn("QTDE", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnQTDE);
                this.columnPRODUTO = new global::System.Data.DataColumn("PRODUTO", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPRODUTO);
                this.columnDESCRICAO = new global::System.Data.DataColumn("DESCRICAO", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDESCRICAO);
                this.columnCLASSIF_FISCAL = new global::System.Data.DataColumn("CLASSIF_FISCAL", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCLASSIF_FISCAL);
                this.columnPRECO_UNITARIO = new global::System.Data.DataColumn("PRECO_UNITARIO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPRECO_UNITARIO);
                this.columnVALOR_ITEM = new global::System.Data.DataColumn("VALOR_ITEM", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_ITEM);
                this.columnPERC_IPI = new global::System.Data.DataColumn("PERC_IPI", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPERC_IPI);
                this.columnVALOR_IPI = new global::System.Data.DataColumn("VALOR_IPI", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_IPI);
                this.columnPERC_ICMS = new global::System.Data.DataColumn("PERC_ICMS", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPERC_ICMS);
                this.columnVALOR_ICMS = new global::System.Data.DataColumn("VALOR_ICMS", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_ICMS);
                this.columnPERC_ISS = new global::System.Data.DataColumn("PERC_ISS", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPERC_ISS);
                this.columnVALOR_ISS = new global::System.Data.DataColumn("VALOR_ISS", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_ISS);
                this.columnSERIE = new global::System.Data.DataColumn("SERIE", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSERIE);
                this.columnSALDO = new global::System.Data.DataColumn("SALDO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSALDO);
                this.columnITEM_PEDIDO = new global::System.Data.DataColumn("ITEM_PEDIDO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnITEM_PEDIDO);
                this.columnTIPO_PRODUTO = new global::System.Data.DataColumn("TIPO_PRODUTO", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnTIPO_PRODUTO);
                this.columnPEDIDO = new global::System.Data.DataColumn("PEDIDO", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPEDIDO);
                this.columnSITUACAO_TRIBUTARIA = new global::System.Data.DataColumn("SITUACAO_TRIBUTARIA", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSITUACAO_TRIBUTARIA);
                this.columnPREV_ENTREGA = new global::System.Data.DataColumn("PREV_ENTREGA", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPREV_ENTREGA);
                this.columnCOMISSAO = new global::System.Data.DataColumn("COMISSAO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCOMISSAO);
                this.columnBASE_ICMS_SUB = new global::System.Data.DataColumn("BASE_ICMS_SUB", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBASE_ICMS_SUB);
                this.columnPERC_ICMS_SUB = new global::System.Data.DataColumn("PERC_ICMS_SUB", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPERC_ICMS_SUB);
                this.columnVALOR_ICMS_SUB = new global::System.Data.DataColumn("VALOR_ICMS_SUB", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_ICMS_SUB);
                this.columnTIPO_FATURAMENTO = new global::System.Data.DataColumn("TIPO_FATURAMENTO", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnTIPO_FATURAMENTO);
                this.columnVALOR_CUSTO = new global::System.Data.DataColumn("VALOR_CUSTO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_CUSTO);
                this.columnQTDE_ROLO = new global::System.Data.DataColumn("QTDE_ROLO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnQTDE_ROLO);
                this.columnTUBET = new global::System.Data.DataColumn("TUBET", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnTUBET);
                this.columnFILIAL_PEDIDO = new global::System.Data.DataColumn("FILIAL_PEDIDO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnFILIAL_PEDIDO);
                this.columnVALOR_ORIGEM = new global::System.Data.DataColumn("VALOR_ORIGEM", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_ORIGEM);
                this.columnVALOR_DESCONTO = new global::System.Data.DataColumn("VALOR_DESCONTO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_DESCONTO);
                this.columnPERC_DESCONTO = new global::System.Data.DataColumn("PERC_DESCONTO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPERC_DESCONTO);
                this.columnMARCA = new global::System.Data.DataColumn("MARCA", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnMARCA);
                this.columnDESC_PERC_IPI = new global::System.Data.DataColumn("DESC_PERC_IPI", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDESC_PERC_IPI);
                this.columnLOGIN_DESCONTO = new global::System.Data.DataColumn("LOGIN_DESCONTO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnLOGIN_DESCONTO);
                this.columnPERC_REDUCAO_BASE_ICMS = new global::System.Data.DataColumn("PERC_REDUCAO_BASE_ICMS", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPERC_REDUCAO_BASE_ICMS);
                this.columnCODIGO_NCM = new global::System.Data.DataColumn("CODIGO_NCM", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCODIGO_NCM);
                this.columnREPLICAR_REGISTRO = new global::System.Data.DataColumn("REPLICAR_REGISTRO", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnREPLICAR_REGISTRO);
                this.columnVALOR_ICMS_IMPORTACAO = new global::System.Data.DataColumn("VALOR_ICMS_IMPORTACAO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_ICMS_IMPORTACAO);
                this.columnORDEM_SERVICO = new global::System.Data.DataColumn("ORDEM_SERVICO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnORDEM_SERVICO);
                this.columnORCAMENTO = new global::System.Data.DataColumn("ORCAMENTO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnORCAMENTO);
                this.columnFILIAL_ORCAMENTO = new global::System.Data.DataColumn("FILIAL_ORCAMENTO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnFILIAL_ORCAMENTO);
                this.columnVALOR_RETIDO = new global::System.Data.DataColumn("VALOR_RETIDO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_RETIDO);
                this.columnVALOR_FRETE = new global::System.Data.DataColumn("VALOR_FRETE", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_FRETE);
                this.columnVALOR_SEGURO = new global::System.Data.DataColumn("VALOR_SEGURO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_SEGURO);
                this.columnUF_TRIBUTACAO = new global::System.Data.DataColumn("UF_TRIBUTACAO", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnUF_TRIBUTACAO);
                this.columnQTDE_TRIBUTADA = new global::System.Data.DataColumn("QTDE_TRIBUTADA", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnQTDE_TRIBUTADA);
                this.columnBASE_ICMS = new global::System.Data.DataColumn("BASE_ICMS", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBASE_ICMS);
                this.columnBASE_IPI = new global::System.Data.DataColumn("BASE_IPI", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBASE_IPI);
                this.columnCOD_ST_IPI = new global::System.Data.DataColumn("COD_ST_IPI", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCOD_ST_IPI);
                this.columnCOD_ST_PIS = new global::System.Data.DataColumn("COD_ST_PIS", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCOD_ST_PIS);
                this.columnCOD_ST_COFINS = new global::System.Data.DataColumn("COD_ST_COFINS", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCOD_ST_COFINS);
                this.columnBASE_PIS = new global::System.Data.DataColumn("BASE_PIS", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBASE_PIS);
                this.columnPERC_PIS = new global::System.Data.DataColumn("PERC_PIS", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPERC_PIS);
                this.columnVALOR_PIS = new global::System.Data.DataColumn("VALOR_PIS", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_PIS);
                this.columnBASE_PIS_ST = new global::System.Data.DataColumn("BASE_PIS_ST", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBASE_PIS_ST);
                this.columnPERC_PIS_ST = new global::System.Data.DataColumn("PERC_PIS_ST", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPERC_PIS_ST);
                this.columnVALOR_PIS_ST = new global::System.Data.DataColumn("VALOR_PIS_ST", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_PIS_ST);
                this.columnBASE_COFINS = new global::System.Data.DataColumn("BASE_COFINS", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBASE_COFINS);
                this.columnPERC_COFINS = new global::System.Data.DataColumn("PERC_COFINS", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPERC_COFINS);
                this.columnVALOR_COFINS = new global::System.Data.DataColumn("VALOR_COFINS", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_COFINS);
                this.columnBASE_COFINS_ST = new global::System.Data.DataColumn("BASE_COFINS_ST", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBASE_COFINS_ST);
                this.columnPERC_COFINS_ST = new global::System.Data.DataColumn("PERC_COFINS_ST", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPERC_COFINS_ST);
                this.columnVALOR_COFINS_ST = new global::System.Data.DataColumn("VALOR_COFINS_ST", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_COFINS_ST);
                this.columnATIVA_GATILHO = new global::System.Data.DataColumn("ATIVA_GATILHO", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnATIVA_GATILHO);
                this.columnVALOR_IPI_NFE = new global::System.Data.DataColumn("VALOR_IPI_NFE", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_IPI_NFE);
                this.columnVALOR_ICMS_NFE = new global::System.Data.DataColumn("VALOR_ICMS_NFE", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_ICMS_NFE);
                this.columnEXTIPI = new global::System.Data.DataColumn("EXTIPI", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnEXTIPI);
                this.columnPERC_ICMS_EXIBIDO = new global::System.Data.DataColumn("PERC_ICMS_EXIBIDO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPERC_ICMS_EXIBIDO);
                this.columnVALOR_ICMS_EXIBIDO = new global::System.Data.DataColumn("VALOR_ICMS_EXIBIDO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_ICMS_EXIBIDO);
                this.columnCFOP = new global::System.Data.DataColumn("CFOP", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCFOP);
                this.columnCFOP_SEQ = new global::System.Data.DataColumn("CFOP_SEQ", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCFOP_SEQ);
                this.columnQTDE_EM_PECAS = new global::System.Data.DataColumn("QTDE_EM_PECAS", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnQTDE_EM_PECAS);
                this.columnVALOR_ICMS_DIFERIDO = new global::System.Data.DataColumn("VALOR_ICMS_DIFERIDO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_ICMS_DIFERIDO);
                this.columnBASE_ISS = new global::System.Data.DataColumn("BASE_ISS", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBASE_ISS);
                this.columnBASE_IRRF = new global::System.Data.DataColumn("BASE_IRRF", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBASE_IRRF);
                this.columnVALOR_IRRF = new global::System.Data.DataColumn("VALOR_IRRF", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_IRRF);
                this.columnVALOR_ACRESCIMO = new global::System.Data.DataColumn("VALOR_ACRESCIMO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_ACRESCIMO);
                this.columnBASE_ICMS_FRETE = new global::System.Data.DataColumn("BASE_ICMS_FRETE", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBASE_ICMS_FRETE);
                this.columnVALOR_ICMS_FRETE = new global::System.Data.DataColumn("VALOR_ICMS_FRETE", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_ICMS_FRETE);
                this.columnBASE_IPI_FRETE = new global::System.Data.DataColumn("BASE_IPI_FRETE", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBASE_IPI_FRETE);
                this.columnVALOR_IPI_FRETE = new global::System.Data.DataColumn("VALOR_IPI_FRETE", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_IPI_FRETE);
                this.columnBASE_CSLL = new global::System.Data.DataColumn("BASE_CSLL", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBASE_CSLL);
                this.columnVALOR_CSLL = new global::System.Data.DataColumn("VALOR_CSLL", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_CSLL);
                this.columnPERC_ICMS_FRETE = new global::System.Data.DataColumn("PERC_ICMS_FRETE", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPERC_ICMS_FRETE);
                this.columnPERC_IRRF = new global::System.Data.DataColumn("PERC_IRRF", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPERC_IRRF);
                this.columnPERC_CSLL = new global::System.Data.DataColumn("PERC_CSLL", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPERC_CSLL);
                this.columnVALOR_FRETE_IPI = new global::System.Data.DataColumn("VALOR_FRETE_IPI", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_FRETE_IPI);
                this.columnVALOR_FRETE_ICMS = new global::System.Data.DataColumn("VALOR_FRETE_ICMS", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_FRETE_ICMS);
                this.columnVALOR_DESCONTO_ICMS = new global::System.Data.DataColumn("VALOR_DESCONTO_ICMS", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_DESCONTO_ICMS);
                this.columnVALOR_ACRESCIMO_ICMS = new global::System.Data.DataColumn("VALOR_ACRESCIMO_ICMS", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_ACRESCIMO_ICMS);
                this.columnVALOR_OUTRAS_DESPESAS = new global::System.Data.DataColumn("VALOR_OUTRAS_DESPESAS", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_OUTRAS_DESPESAS);
                this.columnVALOR_OUTRAS_DESPESAS_ICMS = new global::System.Data.DataColumn("VALOR_OUTRAS_DESPESAS_ICMS", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_OUTRAS_DESPESAS_ICMS);
                this.columnVALOR_CONTABIL = new global::System.Data.DataColumn("VALOR_CONTABIL", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_CONTABIL);
                this.columnPERC_INSS = new global::System.Data.DataColumn("PERC_INSS", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPERC_INSS);
                this.columnVALOR_INSS = new global::System.Data.DataColumn("VALOR_INSS", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_INSS);
                this.columnBASE_IRPJ = new global::System.Data.DataColumn("BASE_IRPJ", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBASE_IRPJ);
                this.columnVALOR_IRPJ = new global::System.Data.DataColumn("VALOR_IRPJ", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_IRPJ);
                this.columnPERC_IRPJ = new global::System.Data.DataColumn("PERC_IRPJ", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPERC_IRPJ);
                this.columnVALOR_DESCONTO_ITEM = new global::System.Data.DataColumn("VALOR_DESCONTO_ITEM", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_DESCONTO_ITEM);
                this.columnVALOR_REDUCAO_BASE_ICMS = new global::System.Data.DataColumn("VALOR_REDUCAO_BASE_ICMS", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_REDUCAO_BASE_ICMS);
                this.columnVALOR_DESCONTO_IPI = new global::System.Data.DataColumn("VALOR_DESCONTO_IPI", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_DESCONTO_IPI);
                this.columnPERC_MVA_ST = new global::System.Data.DataColumn("PERC_MVA_ST", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPERC_MVA_ST);
                this.columnPERC_ICMS_SN = new global::System.Data.DataColumn("PERC_ICMS_SN", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPERC_ICMS_SN);
                this.columnBASE_ICMS_SN = new global::System.Data.DataColumn("BASE_ICMS_SN", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBASE_ICMS_SN);
                this.columnVALOR_ICMS_SN = new global::System.Data.DataColumn("VALOR_ICMS_SN", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_ICMS_SN);
                this.columnBASE_ICMS_ST_CALC = new global::System.Data.DataColumn("BASE_ICMS_ST_CALC", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBASE_ICMS_ST_CALC);
                this.columnVALOR_ICMS_ST_CALC = new global::System.Data.DataColumn("VALOR_ICMS_ST_CALC", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_ICMS_ST_CALC);
                this.columnPROTOCOLO_ST = new global::System.Data.DataColumn("PROTOCOLO_ST", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPROTOCOLO_ST);
                this.columnPERC_MVA_ST_CALC = new global::System.Data.DataColumn("PERC_MVA_ST_CALC", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPERC_MVA_ST_CALC);
                this.columnPERC_ALIQUOTA_ST_CALC = new global::System.Data.DataColumn("PERC_ALIQUOTA_ST_CALC", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPERC_ALIQUOTA_ST_CALC);
                this.columnPERC_REDUCAO_MVA = new global::System.Data.DataColumn("PERC_REDUCAO_MVA", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPERC_REDUCAO_MVA);
                this.columnVALOR_SUFRAMA = new global::System.Data.DataColumn("VALOR_SUFRAMA", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_SUFRAMA);
                this.columnEMPRESA.AllowDBNull = false;
                this.columnFILIAL.AllowDBNull = false;
                this.columnNOTA_FISCAL.AllowDBNull = false;
                this.columnUNIDADE.AllowDBNull = false;
                this.columnUNIDADE.MaxLength = 2;
                this.columnQTDE.AllowDBNull = false;
                this.columnPRODUTO.AllowDBNull = false;
                this.columnPRODUTO.MaxLength = 20;
                this.columnDESCRICAO.AllowDBNull = false;
                this.columnDESCRICAO.MaxLength = 500;
                this.columnCLASSIF_FISCAL.MaxLength = 10;
                this.columnPRECO_UNITARIO.AllowDBNull = false;
                this.columnVALOR_ITEM.AllowDBNull = false;
                this.columnPERC_IPI.AllowDBNull = false;
                this.columnVALOR_IPI.AllowDBNull = false;
                this.columnPERC_ICMS.AllowDBNull = false;
                this.columnVALOR_ICMS.AllowDBNull = false;
                this.columnPERC_ISS.AllowDBNull = false;
                this.columnVALOR_ISS.AllowDBNull = false;
                this.columnSERIE.AllowDBNull = false;
                this.columnSERIE.MaxLength = 2;
                this.columnSALDO.AllowDBNull = false;
                this.columnTIPO_PRODUTO.MaxLength = 2;
                this.columnPEDIDO.MaxLength = 8;
                this.columnSITUACAO_TRIBUTARIA.MaxLength = 10;
                this.columnBASE_ICMS_SUB.AllowDBNull = false;
                this.columnPERC_ICMS_SUB.AllowDBNull = false;
                this.columnVALOR_ICMS_SUB.AllowDBNull = false;
                this.columnTIPO_FATURAMENTO.AllowDBNull = false;
                this.columnTIPO_FATURAMENTO.MaxLength = 1;
                this.columnPERC_REDUCAO_BASE_ICMS.AllowDBNull = false;
                this.columnCODIGO_NCM.MaxLength = 15;
                this.columnREPLICAR_REGISTRO.MaxLength = 1;
                this.columnUF_TRIBUTACAO.MaxLength = 2;
                this.columnCOD_ST_IPI.MaxLength = 3;
                this.columnCOD_ST_PIS.MaxLength = 3;
                this.columnCOD_ST_COFINS.MaxLength = 3;
                this.columnATIVA_GATILHO.MaxLength = 1;
                this.columnEXTIPI.MaxLength = 5;
                this.columnPROTOCOLO_ST.MaxLength = 30;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public COML_NOTA_ITENSRow NewCOML_NOTA_ITENSRow() {
                return ((COML_NOTA_ITENSRow)(this.NewRow()));
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
                return new COML_NOTA_ITENSRow(builder);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Type GetRowType() {
                return typeof(COML_NOTA_ITENSRow);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanged(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanged(e);
                if ((this.COML_NOTA_ITENSRowChanged != null)) {
                    this.COML_NOTA_ITENSRowChanged(this, new COML_NOTA_ITENSRowChangeEvent(((COML_NOTA_ITENSRow)(e.Row)), e.Action));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanging(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanging(e);
                if ((this.COML_NOTA_ITENSRowChanging != null)) {
                    this.COML_NOTA_ITENSRowChanging(this, new COML_NOTA_ITENSRowChangeEvent(((COML_NOTA_ITENSRow)(e.Row)), e.Action));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleted(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleted(e);
                if ((this.COML_NOTA_ITENSRowDeleted != null)) {
                    this.COML_NOTA_ITENSRowDeleted(this, new COML_NOTA_ITENSRowChangeEvent(((COML_NOTA_ITENSRow)(e.Row)), e.Action));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleting(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleting(e);
                if ((this.COML_NOTA_ITENSRowDeleting != null)) {
                    this.COML_NOTA_ITENSRowDeleting(this, new COML_NOTA_ITENSRowChangeEvent(((COML_NOTA_ITENSRow)(e.Row)), e.Action));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void RemoveCOML_NOTA_ITENSRow(COML_NOTA_ITENSRow row) {
                this.Rows.Remove(row);
            }
        }
    }
}
