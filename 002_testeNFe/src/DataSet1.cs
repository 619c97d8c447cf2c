/*
 * Declares a typed ADO.NET data table for invoice rows (COML_NOTA), nested in the DataSet1 data
 * set. Callers build a complete row with AddCOML_NOTARow, which lays out every argument in column
 * order and appends the row. FindByEMPRESAFILIALNOTA_FISCALSERIE looks a row up by a four-value
 * key. Clone and CreateInstance let the framework make schema copies that keep the typed table
 * class, so the casts in this class stay valid.
 */
namespace testeNFe {
    [global::System.Serializable()]
    [global::System.ComponentModel.DesignerCategoryAttribute("code")]
    [global::System.ComponentModel.ToolboxItem(true)]
    [global::System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema")]
    [global::System.Xml.Serialization.XmlRootAttribute("DataSet1")]
    [global::System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
    public partial class DataSet1 : global::System.Data.DataSet {
        [global::System.Serializable()]
        [global::System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class COML_NOTADataTable : global::System.Data.TypedTableBase<COML_NOTARow> {
            /// <summary>
            /// Creates and appends a row in one call; it takes one argument per column, plus an
            /// optional parent SIST_CORRENTISTA row that stands in for one column's value. Date and
            /// decimal parameters are not nullable, so a caller can't send DBNull through this
            /// method; those columns always receive a concrete value. If the new row breaks a
            /// constraint the table enforces, such as a repeated key, Rows.Add throws and the row
            /// is not kept in the table.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public COML_NOTARow AddCOML_NOTARow(decimal EMPRESA, decimal FILIAL, decimal NOTA_FISCAL, decimal SITUACAO, System.DateTime DATA_CANC, string MOTIVO_CANC, global::System.DateTime EMISSAO, decimal NAT_OPERACAO, string PEDIDO, decimal TIPO_NOTA, System.DateTime EMBARQUE, decimal CARGA, decimal DOLAR_FAT, decimal NFF_DEVOLUCAO, string PRAZOS, decimal VALOR_VENDA, decimal COBRANCA, decimal VALOR_NOTA, string OBS, decimal DESTINATARIO, decimal TRANSP, decimal VIA_TRANSPORTE, decimal QTDE_ESPECIE, string ESPECIE, decimal PESO_LIQUIDO, decimal PESO_BRUTO, string FRETE, string ENTRADA_SAIDA, decimal COD_OBS, decimal SOS, string DESCENDIO, decimal QTDE, decimal BASE_ICMS, decimal VALOR_ICMS, decimal BASE_IPI, decimal VALOR_IPI, decimal VALOR_PIS, decimal VALOR_COFINS, decimal VALOR_IRRF, decimal VALOR_ISS, string SERIE, decimal VALOR_FRETE, decimal ACRESCIMO_DESCONTO, string DESC_NAT_OPERACAO, decimal CFOP_SERVICO, string CFOP_DESC_SERVICO, decimal PAGAMENTO, string IMPRESSA, decimal BASE_ISS, decimal PERC_COMISSAO, decimal NAT_OPERACAOSEQ, decimal CFOP_SERVICOSEQ, decimal VLR_SERVICOS, SIST_CORRENTISTARow parentSIST_CORRENTISTARowByCOML_NOTA_CORRENTISTA_FK, string DESTACA_ICMS, decimal ACRESCIMO, decimal DESCONTO, string NOTA_AVULSA, string DEDUZ_IRRF, decimal REPRES, decimal PERC_COMISSAO_2, decimal PERC_ICMS, string ENDERECO_ENT, string BAIRRO_ENT, decimal CIDADE_ENT, string CEP_ENT, decimal PERC_REDUCAO_BASE_ICMS, decimal PERC_DESCONTO, string MARCA, string NUMERO, System.DateTime DATA_SAIDA, decimal ROMANEIO, decimal PRE_NOTA, string CAMBAM, decimal LOGIN, decimal BASE_ICMS_SUBSTITUTO, decimal VALOR_ICMS_SUBSTITUTO, string PRAZO_PRE_NOTA, decimal PERC_ICMS_FRETE, decimal VALOR_ICMS_FRETE, decimal NUMERO_FORMULARIO, decimal ESCRITA_FISCAL, decimal OUTRAS_DESPESAS, decimal LOTE_CONTABIL, string REGISTRO_FRETE_ISENTO, string MOTORISTA, string PLACA, decimal TIPO_CONSUMIDOR, string RETEM_ISS, decimal FILIAL_LOTE, decimal MANIFESTO, decimal FILIAL_MANIFESTO, string CUPOM_FISCAL, decimal FILIAL_PEDIDO, string BOLETO_IMPRESSO, System.DateTime DATA_SISTEMA, decimal FILIAL_CARGA, decimal TITULO_FRETE, decimal FORMA_PAGTO, decimal SUPERVISOR, decimal TITULO_PADRAO, string NOTA_PARCIAL, decimal USUARIO_CANC, string OBS_SERVICO, string ORDEM_COMPRA, decimal VENDEDOR_EXTERNO, decimal PERC_COMISSAO_EXTERNO_FAT, decimal PERC_COMISSAO_EXTERNO_LIQ, decimal VALOR_ICMS_DIFERIDO, decimal KM, decimal USUARIO_DESCONTO, decimal VALOR_FRETE_DISCRIMINADO, System.DateTime DATA_VISTO_EXPEDICAO, decimal LOGIN_VISTO, string COMPRADOR, decimal TAXA_FINANCEIRA, System.DateTime LIB_CREDITO, decimal LOGIN_CREDITO, decimal COD_OBS_AUX, string IMPRIME_ENDERECO_ENTREGA, string REPLICAR_REGISTRO, decimal VALOR_SUFRAMA, string CPF_CNPJ_CONSUMIDOR, System.DateTime LIB_COMERCIAL, decimal LOGIN_COMERCIAL, string INSCRICAO_CONSUMIDOR, string NF_COMPLEMENTAR, decimal TIPO_DESCRICAO, decimal TIPO_PESO, string LOG_CANCTO, decimal NUMERO_NSU, System.DateTime DATA_NSU, string UF_CONSUMIDOR, string GERAR_ESCRITA_FISCAL, decimal VALOR_SISCOMEX, decimal VALOR_IPI_FRETE, decimal PERC_IPI_FRETE, decimal LOTE_CANCTO, decimal FILIAL_LOTE_CANCTO, decimal VALOR_RETIDO, decimal CFOP_ST, string CFOP_DESC_ST, decimal CFOP_STSEQ, string BASE_CALCULO_MANUAL, decimal PERC_ICMS_SIMPLES_NACIONAL, string TIPO_SOS, decimal COD_ISSQN_MUNICIPIO, string COD_ISSQN, decimal VALOR_SEGURO, string CHAVE_NFE, string RECIBO_NFE, string XML_NFE, decimal BASE_ICMS_ITEM, decimal BASE_IPI_ITEM, decimal VALOR_ICMS_ITEM, decimal VALOR_IPI_ITEM, byte[] CODIGO_BARRAS_NFE, string NFE_AUTORIZADA, string NOME_CERTIFICADO_NFE, string PROTOCOLO_NFE, string XML_PROTOCOLO_NFE, string RETEM_ST, System.DateTime DATA_HORA_IMPRESSAO, string MODELO, decimal COMPLEMENTO_REF_NF, string NF_INUTILIZADA, System.DateTime NF_INUTILIZADA_DATA, string LOG_OLD, decimal PERC_ICMS_EXIBIDO, decimal BASE_ICMS_EXIBIDO, decimal VALOR_ICMS_EXIBIDO, decimal BANCO, string XML_CANCELAMENTO, System.DateTime DATA_RETORNO_CANCTO_NFE, decimal NUMERO_CONTROLE, decimal PROGRAMA_ORIGEM, decimal PERC_INSS, decimal VALOR_INSS, decimal TIPO_CALCULO_PESO, decimal LOTE_CONTROLE, decimal VALOR_DESC_SERVICO, decimal VALOR_DESC_PRODUTO, decimal VALOR_ITEM_SERVICO, decimal VALOR_ITEM_PRODUTO, decimal VALOR_BASE_FINANCEIRO, decimal LOTE_SINAL, System.DateTime EMISSAO_SINAL, decimal PERC_RETENCAO, string OPTANTE_SIMPLES, decimal PERC_CREDITA_FRETE, decimal LOTE_NUMERO, string LOTE_RECIBO_ID, string LOTE_RECIBO_DATA, string LOTE_NFE_AUTORIZADO, decimal PERC_SUFRAMA, string COMPLEMENTO_REF_SERIE, string NFE_DENEGADA, decimal MOEDA_FINANCEIRO, System.DateTime ENVIO_EMAIL) {
                // NewRow gives a detached row with the table's schema and column defaults; the
                // cast holds because the table's own row type is COML_NOTARow.
                COML_NOTARow rowCOML_NOTARow = ((COML_NOTARow)(this.NewRow()));
                // The array is matched to the table's columns by position, not by name, so its
                // order must follow the column order exactly; a swapped pair of same-typed values
                // would go into the wrong columns without any error. Slot 53 holds null instead of
                // a parameter, because that column's value comes from the parent row below.
                // EMPRESA, FILIAL, NOTA_FISCAL and SERIE, the lookup key, sit at positions 0, 1, 2
                // and 40.
                object[] columnValuesArray = new object[] {
                        EMPRESA,
                        FILIAL,
                        NOTA_FISCAL,
                        SITUACAO,
                        DATA_CANC,
                        MOTIVO_CANC,
                        EMISSAO,
                        NAT_OPERACAO,
                        PEDIDO,
                        TIPO_NOTA,
                        EMBARQUE,
                        CARGA,
                        DOLAR_FAT,
                        NFF_DEVOLUCAO,
                        PRAZOS,
                        VALOR_VENDA,
                        COBRANCA,
                        VALOR_NOTA,
                        OBS,
                        DESTINATARIO,
                        TRANSP,
                        VIA_TRANSPORTE,
                        QTDE_ESPECIE,
                        ESPECIE,
                        PESO_LIQUIDO,
                        PESO_BRUTO,
                        FRETE,
                        ENTRADA_SAIDA,
                        COD_OBS,
                        SOS,
                        DESCENDIO,
                        QTDE,
                        BASE_ICMS,
                        VALOR_ICMS,
                        BASE_IPI,
                        VALOR_IPI,
                        VALOR_PIS,
                        VALOR_COFINS,
                        VALOR_IRRF,
                        VALOR_ISS,
                        SERIE,
                        VALOR_FRETE,
                        ACRESCIMO_DESCONTO,
                        DESC_NAT_OPERACAO,
                        CFOP_SERVICO,
                        CFOP_DESC_SERVICO,
                        PAGAMENTO,
                        IMPRESSA,
                        BASE_ISS,
                        PERC_COMISSAO,
                        NAT_OPERACAOSEQ,
                        CFOP_SERVICOSEQ,
                        VLR_SERVICOS,
                        null,
                        DESTACA_ICMS,
                        ACRESCIMO,
                        DESCONTO,
                        NOTA_AVULSA,
                        DEDUZ_IRRF,
                        REPRES,
                        PERC_COMISSAO_2,
                        PERC_ICMS,
                        ENDERECO_ENT,
                        BAIRRO_ENT,
                        CIDADE_ENT,
                        CEP_ENT,
                        PERC_REDUCAO_BASE_ICMS,
                        PERC_DESCONTO,
                        MARCA,
                        NUMERO,
                        DATA_SAIDA,
                        ROMANEIO,
                        PRE_NOTA,
                        CAMBAM,
                        LOGIN,
                        BASE_ICMS_SUBSTITUTO,
                        VALOR_ICMS_SUBSTITUTO,
                        PRAZO_PRE_NOTA,
                        PERC_ICMS_FRETE,
                        VALOR_ICMS_FRETE,
                        NUMERO_FORMULARIO,
                        ESCRITA_FISCAL,
                        OUTRAS_DESPESAS,
                        LOTE_CONTABIL,
                        REGISTRO_FRETE_ISENTO,
                        MOTORISTA,
                        PLACA,
                        TIPO_CONSUMIDOR,
                        RETEM_ISS,
                        FILIAL_LOTE,
                        MANIFESTO,
                        FILIAL_MANIFESTO,
                        CUPOM_FISCAL,
                        FILIAL_PEDIDO,
                        BOLETO_IMPRESSO,
                        DATA_SISTEMA,
                        FILIAL_CARGA,
                        TITULO_FRETE,
                        FORMA_PAGTO,
                        SUPERVISOR,
                        TITULO_PADRAO,
                        NOTA_PARCIAL,
                        USUARIO_CANC,
                        OBS_SERVICO,
                        ORDEM_COMPRA,
                        VENDEDOR_EXTERNO,
                        PERC_COMISSAO_EXTERNO_FAT,
                        PERC_COMISSAO_EXTERNO_LIQ,
                        VALOR_ICMS_DIFERIDO,
                        KM,
                        USUARIO_DESCONTO,
                        VALOR_FRETE_DISCRIMINADO,
                        DATA_VISTO_EXPEDICAO,
                        LOGIN_VISTO,
                        COMPRADOR,
                        TAXA_FINANCEIRA,
                        LIB_CREDITO,
                        LOGIN_CREDITO,
                        COD_OBS_AUX,
                        IMPRIME_ENDERECO_ENTREGA,
                        REPLICAR_REGISTRO,
                        VALOR_SUFRAMA,
                        CPF_CNPJ_CONSUMIDOR,
                        LIB_COMERCIAL,
                        LOGIN_COMERCIAL,
                        INSCRICAO_CONSUMIDOR,
                        NF_COMPLEMENTAR,
                        TIPO_DESCRICAO,
                        TIPO_PESO,
                        LOG_CANCTO,
                        NUMERO_NSU,
                        DATA_NSU,
                        UF_CONSUMIDOR,
                        GERAR_ESCRITA_FISCAL,
                        VALOR_SISCOMEX,
                        VALOR_IPI_FRETE,
                        PERC_IPI_FRETE,
                        LOTE_CANCTO,
                        FILIAL_LOTE_CANCTO,
                        VALOR_RETIDO,
                        CFOP_ST,
                        CFOP_DESC_ST,
                        CFOP_STSEQ,
                        BASE_CALCULO_MANUAL,
                        PERC_ICMS_SIMPLES_NACIONAL,
                        TIPO_SOS,
                        COD_ISSQN_MUNICIPIO,
                        COD_ISSQN,
                        VALOR_SEGURO,
                        CHAVE_NFE,
                        RECIBO_NFE,
                        XML_NFE,
                        BASE_ICMS_ITEM,
                        BASE_IPI_ITEM,
                        VALOR_ICMS_ITEM,
                        VALOR_IPI_ITEM,
                        CODIGO_BARRAS_NFE,
                        NFE_AUTORIZADA,
                        NOME_CERTIFICADO_NFE,
                        PROTOCOLO_NFE,
                        XML_PROTOCOLO_NFE,
                        RETEM_ST,
                        DATA_HORA_IMPRESSAO,
                        MODELO,
                        COMPLEMENTO_REF_NF,
                        NF_INUTILIZADA,
                        NF_INUTILIZADA_DATA,
                        LOG_OLD,
                        PERC_ICMS_EXIBIDO,
                        BASE_ICMS_EXIBIDO,
                        VALOR_ICMS_EXIBIDO,
                        BANCO,
                        XML_CANCELAMENTO,
                        DATA_RETORNO_CANCTO_NFE,
                        NUMERO_CONTROLE,
                        PROGRAMA_ORIGEM,
                        PERC_INSS,
                        VALOR_INSS,
                        TIPO_CALCULO_PESO,
                        LOTE_CONTROLE,
                        VALOR_DESC_SERVICO,
                        VALOR_DESC_PRODUTO,
                        VALOR_ITEM_SERVICO,
                        VALOR_ITEM_PRODUTO,
                        VALOR_BASE_FINANCEIRO,
                        LOTE_SINAL,
                        EMISSAO_SINAL,
                        PERC_RETENCAO,
                        OPTANTE_SIMPLES,
                        PERC_CREDITA_FRETE,
                        LOTE_NUMERO,
                        LOTE_RECIBO_ID,
                        LOTE_RECIBO_DATA,
                        LOTE_NFE_AUTORIZADO,
                        PERC_SUFRAMA,
                        COMPLEMENTO_REF_SERIE,
                        NFE_DENEGADA,
                        MOEDA_FINANCEIRO,
                        ENVIO_EMAIL};
                // With no parent row, slot 53 stays null. Setting ItemArray does not overwrite a
                // column whose array entry is null, so that column keeps the value NewRow gave it.
                // The same applies to any string parameter passed as null.
                if ((parentSIST_CORRENTISTARowByCOML_NOTA_CORRENTISTA_FK != null)) {
                    // Copies column 23 of the parent SIST_CORRENTISTA row into slot 53, the
                    // position left empty in the array above. For example, a parent whose column
                    // 23 holds 1500 gives this row 1500 in column 53. The value is copied when the
                    // row is added and is not linked to later changes in the parent.
                    columnValuesArray[53] = parentSIST_CORRENTISTARowByCOML_NOTA_CORRENTISTA_FK[23];
                }
                // All values are written in one assignment, after the parent value is placed, so
                // slot 53 already holds its final value when the row is filled.
                rowCOML_NOTARow.ItemArray = columnValuesArray;
                // The row becomes part of the table here. Before this line it was detached and
                // Find could not see it; after it, the row's state is Added.
                this.Rows.Add(rowCOML_NOTARow);
                // Returns the same object that is now in Rows, so later changes made through it
                // show up in the table.
                return rowCOML_NOTARow;
            }
            
            /// <summary>
            /// Looks up one row by its four key values. The key has to be set on the table; without
            /// one, Rows.Find throws instead of returning. When no row matches, the result is null,
            /// so callers must check for null before using it.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public COML_NOTARow FindByEMPRESAFILIALNOTA_FISCALSERIE(decimal EMPRESA, decimal FILIAL, decimal NOTA_FISCAL, string SERIE) {
                // Rows.Find matches the values in the order of the table's primary key columns, so
                // this order (company, branch, invoice number, series) must match how that key is
                // declared. The cast is safe because every row in this table is created through
                // NewRow as a COML_NOTARow.
                return ((COML_NOTARow)(this.Rows.Find(new object[] {
                            EMPRESA,
                            FILIAL,
                            NOTA_FISCAL,
                            SERIE})));
            }
            
            /// <summary>
            /// Makes a copy of the table's structure, without its rows, that is still a
            /// COML_NOTADataTable.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public override global::System.Data.DataTable Clone() {
                // The base Clone builds the new table through CreateInstance below and copies the
                // schema into it; that is why the cast to the typed class succeeds here.
                COML_NOTADataTable cln = ((COML_NOTADataTable)(base.Clone()));
                // InitVars is called on the copy, so whatever it sets up is bound to the copy's
                // own column objects and not to those of the source table.
                cln.InitVars();
                // The caller only gets the copy after InitVars has run, so the copy is never
                // handed out before that step is done.
                return cln;
            }
            
            /// <summary>
            /// The framework calls this whenever it needs a new empty instance of this table,
            /// including from Clone above.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataTable CreateInstance() {
                // Returning the typed class, and not a plain DataTable, keeps the cast in Clone
                // valid. A plain DataTable here would make that cast throw.
                return new COML_NOTADataTable();
            }
        }
    }
}
