namespace testeNFe
{
    public partial class DataSet1 : System.Data.DataSet
    {
        public partial class COML_NOTA_ITENSRow : System.Data.DataRow
        {
            [System.Diagnostics.DebuggerNonUserCode]
            public void SetVALOR_COFINSNull()
            {
                this[this.tableCOML_NOTA_ITENS.VALOR_COFINSColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsBASE_COFINS_STNull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.BASE_COFINS_STColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetBASE_COFINS_STNull()
            {
                this[this.tableCOML_NOTA_ITENS.BASE_COFINS_STColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsPERC_COFINS_STNull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.PERC_COFINS_STColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetPERC_COFINS_STNull()
            {
                this[this.tableCOML_NOTA_ITENS.PERC_COFINS_STColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsVALOR_COFINS_STNull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.VALOR_COFINS_STColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetVALOR_COFINS_STNull()
            {
                this[this.tableCOML_NOTA_ITENS.VALOR_COFINS_STColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsATIVA_GATILHONull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.ATIVA_GATILHOColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetATIVA_GATILHONull()
            {
                this[this.tableCOML_NOTA_ITENS.ATIVA_GATILHOColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsVALOR_IPI_NFENull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.VALOR_IPI_NFEColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetVALOR_IPI_NFENull()
            {
                this[this.tableCOML_NOTA_ITENS.VALOR_IPI_NFEColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsVALOR_ICMS_NFENull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.VALOR_ICMS_NFEColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetVALOR_ICMS_NFENull()
            {
                this[this.tableCOML_NOTA_ITENS.VALOR_ICMS_NFEColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsEXTIPINull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.EXTIPIColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetEXTIPINull()
            {
                this[this.tableCOML_NOTA_ITENS.EXTIPIColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsPERC_ICMS_EXIBIDONull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.PERC_ICMS_EXIBIDOColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetPERC_ICMS_EXIBIDONull()
            {
                this[this.tableCOML_NOTA_ITENS.PERC_ICMS_EXIBIDOColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsVALOR_ICMS_EXIBIDONull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.VALOR_ICMS_EXIBIDOColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetVALOR_ICMS_EXIBIDONull()
            {
                this[this.tableCOML_NOTA_ITENS.VALOR_ICMS_EXIBIDOColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsCFOPNull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.CFOPColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetCFOPNull()
            {
                this[this.tableCOML_NOTA_ITENS.CFOPColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsCFOP_SEQNull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.CFOP_SEQColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetCFOP_SEQNull()
            {
                this[this.tableCOML_NOTA_ITENS.CFOP_SEQColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsQTDE_EM_PECASNull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.QTDE_EM_PECASColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetQTDE_EM_PECASNull()
            {
                this[this.tableCOML_NOTA_ITENS.QTDE_EM_PECASColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsVALOR_ICMS_DIFERIDONull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.VALOR_ICMS_DIFERIDOColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetVALOR_ICMS_DIFERIDONull()
            {
                this[this.tableCOML_NOTA_ITENS.VALOR_ICMS_DIFERIDOColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsBASE_ISSNull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.BASE_ISSColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetBASE_ISSNull()
            {
                this[this.tableCOML_NOTA_ITENS.BASE_ISSColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsBASE_IRRFNull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.BASE_IRRFColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetBASE_IRRFNull()
            {
                this[this.tableCOML_NOTA_ITENS.BASE_IRRFColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsVALOR_IRRFNull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.VALOR_IRRFColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetVALOR_IRRFNull()
            {
                this[this.tableCOML_NOTA_ITENS.VALOR_IRRFColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsVALOR_ACRESCIMONull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.VALOR_ACRESCIMOColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetVALOR_ACRESCIMONull()
            {
                this[this.tableCOML_NOTA_ITENS.VALOR_ACRESCIMOColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsBASE_ICMS_FRETENull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.BASE_ICMS_FRETEColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetBASE_ICMS_FRETENull()
            {
                this[this.tableCOML_NOTA_ITENS.BASE_ICMS_FRETEColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsVALOR_ICMS_FRETENull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.VALOR_ICMS_FRETEColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetVALOR_ICMS_FRETENull()
            {
                this[this.tableCOML_NOTA_ITENS.VALOR_ICMS_FRETEColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsBASE_IPI_FRETENull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.BASE_IPI_FRETEColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetBASE_IPI_FRETENull()
            {
                this[this.tableCOML_NOTA_ITENS.BASE_IPI_FRETEColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsVALOR_IPI_FRETENull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.VALOR_IPI_FRETEColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetVALOR_IPI_FRETENull()
            {
                this[this.tableCOML_NOTA_ITENS.VALOR_IPI_FRETEColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsBASE_CSLLNull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.BASE_CSLLColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetBASE_CSLLNull()
            {
                this[this.tableCOML_NOTA_ITENS.BASE_CSLLColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsVALOR_CSLLNull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.VALOR_CSLLColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetVALOR_CSLLNull()
            {
                this[this.tableCOML_NOTA_ITENS.VALOR_CSLLColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsPERC_ICMS_FRETENull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.PERC_ICMS_FRETEColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetPERC_ICMS_FRETENull()
            {
                this[this.tableCOML_NOTA_ITENS.PERC_ICMS_FRETEColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsPERC_IRRFNull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.PERC_IRRFColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetPERC_IRRFNull()
            {
                this[this.tableCOML_NOTA_ITENS.PERC_IRRFColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsPERC_CSLLNull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.PERC_CSLLColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetPERC_CSLLNull()
            {
                this[this.tableCOML_NOTA_ITENS.PERC_CSLLColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsVALOR_FRETE_IPINull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.VALOR_FRETE_IPIColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetVALOR_FRETE_IPINull()
            {
                this[this.tableCOML_NOTA_ITENS.VALOR_FRETE_IPIColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsVALOR_FRETE_ICMSNull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.VALOR_FRETE_ICMSColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetVALOR_FRETE_ICMSNull()
            {
                this[this.tableCOML_NOTA_ITENS.VALOR_FRETE_ICMSColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsVALOR_DESCONTO_ICMSNull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.VALOR_DESCONTO_ICMSColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetVALOR_DESCONTO_ICMSNull()
            {
                this[this.tableCOML_NOTA_ITENS.VALOR_DESCONTO_ICMSColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsVALOR_ACRESCIMO_ICMSNull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.VALOR_ACRESCIMO_ICMSColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetVALOR_ACRESCIMO_ICMSNull()
            {
                this[this.tableCOML_NOTA_ITENS.VALOR_ACRESCIMO_ICMSColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsVALOR_OUTRAS_DESPESASNull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.VALOR_OUTRAS_DESPESASColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetVALOR_OUTRAS_DESPESASNull()
            {
                this[this.tableCOML_NOTA_ITENS.VALOR_OUTRAS_DESPESASColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsVALOR_OUTRAS_DESPESAS_ICMSNull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.VALOR_OUTRAS_DESPESAS_ICMSColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetVALOR_OUTRAS_DESPESAS_ICMSNull()
            {
                this[this.tableCOML_NOTA_ITENS.VALOR_OUTRAS_DESPESAS_ICMSColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsVALOR_CONTABILNull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.VALOR_CONTABILColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetVALOR_CONTABILNull()
            {
                this[this.tableCOML_NOTA_ITENS.VALOR_CONTABILColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsPERC_INSSNull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.PERC_INSSColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetPERC_INSSNull()
            {
                this[this.tableCOML_NOTA_ITENS.PERC_INSSColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsVALOR_INSSNull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.VALOR_INSSColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetVALOR_INSSNull()
            {
                this[this.tableCOML_NOTA_ITENS.VALOR_INSSColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsBASE_IRPJNull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.BASE_IRPJColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetBASE_IRPJNull()
            {
                this[this.tableCOML_NOTA_ITENS.BASE_IRPJColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsVALOR_IRPJNull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.VALOR_IRPJColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetVALOR_IRPJNull()
            {
                this[this.tableCOML_NOTA_ITENS.VALOR_IRPJColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsPERC_IRPJNull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.PERC_IRPJColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetPERC_IRPJNull()
            {
                this[this.tableCOML_NOTA_ITENS.PERC_IRPJColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsVALOR_DESCONTO_ITEMNull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.VALOR_DESCONTO_ITEMColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetVALOR_DESCONTO_ITEMNull()
            {
                this[this.tableCOML_NOTA_ITENS.VALOR_DESCONTO_ITEMColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsVALOR_REDUCAO_BASE_ICMSNull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.VALOR_REDUCAO_BASE_ICMSColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetVALOR_REDUCAO_BASE_ICMSNull()
            {
                this[this.tableCOML_NOTA_ITENS.VALOR_REDUCAO_BASE_ICMSColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsVALOR_DESCONTO_IPINull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.VALOR_DESCONTO_IPIColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetVALOR_DESCONTO_IPINull()
            {
                this[this.tableCOML_NOTA_ITENS.VALOR_DESCONTO_IPIColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsPERC_MVA_STNull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.PERC_MVA_STColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetPERC_MVA_STNull()
            {
                this[this.tableCOML_NOTA_ITENS.PERC_MVA_STColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsPERC_ICMS_SNNull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.PERC_ICMS_SNColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetPERC_ICMS_SNNull()
            {
                this[this.tableCOML_NOTA_ITENS.PERC_ICMS_SNColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsBASE_ICMS_SNNull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.BASE_ICMS_SNColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetBASE_ICMS_SNNull()
            {
                this[this.tableCOML_NOTA_ITENS.BASE_ICMS_SNColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsVALOR_ICMS_SNNull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.VALOR_ICMS_SNColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetVALOR_ICMS_SNNull()
            {
                this[this.tableCOML_NOTA_ITENS.VALOR_ICMS_SNColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsBASE_ICMS_ST_CALCNull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.BASE_ICMS_ST_CALCColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetBASE_ICMS_ST_CALCNull()
            {
                this[this.tableCOML_NOTA_ITENS.BASE_ICMS_ST_CALCColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsVALOR_ICMS_ST_CALCNull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.VALOR_ICMS_ST_CALCColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetVALOR_ICMS_ST_CALCNull()
            {
                this[this.tableCOML_NOTA_ITENS.VALOR_ICMS_ST_CALCColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsPROTOCOLO_STNull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.PROTOCOLO_STColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetPROTOCOLO_STNull()
            {
                this[this.tableCOML_NOTA_ITENS.PROTOCOLO_STColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsPERC_MVA_ST_CALCNull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.PERC_MVA_ST_CALCColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetPERC_MVA_ST_CALCNull()
            {
                this[this.tableCOML_NOTA_ITENS.PERC_MVA_ST_CALCColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsPERC_ALIQUOTA_ST_CALCNull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.PERC_ALIQUOTA_ST_CALCColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetPERC_ALIQUOTA_ST_CALCNull()
            {
                this[this.tableCOML_NOTA_ITENS.PERC_ALIQUOTA_ST_CALCColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsPERC_REDUCAO_MVANull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.PERC_REDUCAO_MVAColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetPERC_REDUCAO_MVANull()
            {
                this[this.tableCOML_NOTA_ITENS.PERC_REDUCAO_MVAColumn] = System.Convert.DBNull;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public bool IsVALOR_SUFRAMANull()
            {
                return this.IsNull(this.tableCOML_NOTA_ITENS.VALOR_SUFRAMAColumn);
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public void SetVALOR_SUFRAMANull()
            {
                this[this.tableCOML_NOTA_ITENS.VALOR_SUFRAMAColumn] = System.Convert.DBNull;
            }
        }

        [System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public class COML_NOTARowChangeEvent : System.EventArgs
        {
            private COML_NOTARow eventRow;

            private System.Data.DataRowAction eventAction;

            [System.Diagnostics.DebuggerNonUserCode]
            public COML_NOTARowChangeEvent(COML_NOTARow row, System.Data.DataRowAction action)
            {
                this.eventRow = row;
                this.eventAction = action;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public COML_NOTARow Row
            {
                get { return this.eventRow; }
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataRowAction Action
            {
                get { return this.eventAction; }
            }
        }

        [System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public class SIST_EMPRESARowChangeEvent : System.EventArgs
        {
            private SIST_EMPRESARow eventRow;

            private System.Data.DataRowAction eventAction;

            [System.Diagnostics.DebuggerNonUserCode]
            public SIST_EMPRESARowChangeEvent(SIST_EMPRESARow row, System.Data.DataRowAction action)
            {
                this.eventRow = row;
                this.eventAction = action;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public SIST_EMPRESARow Row
            {
                get { return this.eventRow; }
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataRowAction Action
            {
                get { return this.eventAction; }
            }
        }

        [System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public class SIST_CORRENTISTARowChangeEvent : System.EventArgs
        {
            private SIST_CORRENTISTARow eventRow;

            private System.Data.DataRowAction eventAction;

            [System.Diagnostics.DebuggerNonUserCode]
            public SIST_CORRENTISTARowChangeEvent(SIST_CORRENTISTARow row, System.Data.DataRowAction action)
            {
                this.eventRow = row;
                this.eventAction = action;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public SIST_CORRENTISTARow Row
            {
                get { return this.eventRow; }
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataRowAction Action
            {
                get { return this.eventAction; }
            }
        }

        [System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public class COML_NOTA_ITENSRowChangeEvent : System.EventArgs
        {
            private COML_NOTA_ITENSRow eventRow;

            private System.Data.DataRowAction eventAction;

            [System.Diagnostics.DebuggerNonUserCode]
            public COML_NOTA_ITENSRowChangeEvent(COML_NOTA_ITENSRow row, System.Data.DataRowAction action)
            {
                this.eventRow = row;
                this.eventAction = action;
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public COML_NOTA_ITENSRow Row
            {
                get { return this.eventRow; }
            }

            [System.Diagnostics.DebuggerNonUserCode]
            public System.Data.DataRowAction Action
            {
                get { return this.eventAction; }
            }
        }

        public delegate void COML_NOTARowChangeEventHandler(object sender, COML_NOTARowChangeEvent e);

        public delegate void COML_NOTA_ITENSRowChangeEventHandler(object sender, COML_NOTA_ITENSRowChangeEvent e);

        public delegate void SIST_CORRENTISTARowChangeEventHandler(object sender, SIST_CORRENTISTARowChangeEvent e);

        public delegate void SIST_EMPRESARowChangeEventHandler(object sender, SIST_EMPRESARowChangeEvent e);
    }
}
