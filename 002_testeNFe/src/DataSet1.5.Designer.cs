using System;

 namespace testeNFe {


     public partial class DataSet1 : global::System.Data.DataSet {
        public partial class COML_NOTARow : global::System.Data.DataRow {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsTAXA_FINANCEIRANull() {
                return this.IsNull(this.tableCOML_NOTA.TAXA_FINANCEIRAColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetTAXA_FINANCEIRANull() {
                this[this.tableCOML_NOTA.TAXA_FINANCEIRAColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsLIB_CREDITONull() {
                return this.IsNull(this.tableCOML_NOTA.LIB_CREDITOColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetLIB_CREDITONull() {
                this[this.tableCOML_NOTA.LIB_CREDITOColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsLOGIN_CREDITONull() {
                return this.IsNull(this.tableCOML_NOTA.LOGIN_CREDITOColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetLOGIN_CREDITONull() {
                this[this.tableCOML_NOTA.LOGIN_CREDITOColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsCOD_OBS_AUXNull() {
                return this.IsNull(this.tableCOML_NOTA.COD_OBS_AUXColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetCOD_OBS_AUXNull() {
                this[this.tableCOML_NOTA.COD_OBS_AUXColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsIMPRIME_ENDERECO_ENTREGANull() {
                return this.IsNull(this.tableCOML_NOTA.IMPRIME_ENDERECO_ENTREGAColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetIMPRIME_ENDERECO_ENTREGANull() {
                this[this.tableCOML_NOTA.IMPRIME_ENDERECO_ENTREGAColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsREPLICAR_REGISTRONull() {
                return this.IsNull(this.tableCOML_NOTA.REPLICAR_REGISTROColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetREPLICAR_REGISTRONull() {
                this[this.tableCOML_NOTA.REPLICAR_REGISTROColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsVALOR_SUFRAMANull() {
                return this.IsNull(this.tableCOML_NOTA.VALOR_SUFRAMAColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetVALOR_SUFRAMANull() {
                this[this.tableCOML_NOTA.VALOR_SUFRAMAColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsCPF_CNPJ_CONSUMIDORNull() {
                return this.IsNull(this.tableCOML_NOTA.CPF_CNPJ_CONSUMIDORColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetCPF_CNPJ_CONSUMIDORNull() {
                this[this.tableCOML_NOTA.CPF_CNPJ_CONSUMIDORColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsLIB_COMERCIALNull() {
                return this.IsNull(this.tableCOML_NOTA.LIB_COMERCIALColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetLIB_COMERCIALNull() {
                this[this.tableCOML_NOTA.LIB_COMERCIALColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsLOGIN_COMERCIALNull() {
                return this.IsNull(this.tableCOML_NOTA.LOGIN_COMERCIALColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetLOGIN_COMERCIALNull() {
                this[this.tableCOML_NOTA.LOGIN_COMERCIALColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsINSCRICAO_CONSUMIDORNull() {
                return this.IsNull(this.tableCOML_NOTA.INSCRICAO_CONSUMIDORColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetINSCRICAO_CONSUMIDORNull() {
                this[this.tableCOML_NOTA.INSCRICAO_CONSUMIDORColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsNF_COMPLEMENTARNull() {
                return this.IsNull(this.tableCOML_NOTA.NF_COMPLEMENTARColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetNF_COMPLEMENTARNull() {
                this[this.tableCOML_NOTA.NF_COMPLEMENTARColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsTIPO_DESCRICAONull() {
                return this.IsNull(this.tableCOML_NOTA.TIPO_DESCRICAOColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetTIPO_DESCRICAONull() {
                this[this.tableCOML_NOTA.TIPO_DESCRICAOColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsTIPO_PESONull() {
                return this.IsNull(this.tableCOML_NOTA.TIPO_PESOColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetTIPO_PESONull() {
                this[this.tableCOML_NOTA.TIPO_PESOColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsLOG_CANCTONull() {
                return this.IsNull(this.tableCOML_NOTA.LOG_CANCTOColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetLOG_CANCTONull() {
                this[this.tableCOML_NOTA.LOG_CANCTOColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsNUMERO_NSUNull() {
                return this.IsNull(this.tableCOML_NOTA.NUMERO_NSUColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetNUMERO_NSUNull() {
                this[this.tableCOML_NOTA.NUMERO_NSUColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsDATA_NSUNull() {
                return this.IsNull(this.tableCOML_NOTA.DATA_NSUColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetDATA_NSUNull() {
                this[this.tableCOML_NOTA.DATA_NSUColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsUF_CONSUMIDORNull() {
                return this.IsNull(this.tableCOML_NOTA.UF_CONSUMIDORColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetUF_CONSUMIDORNull() {
                this[this.tableCOML_NOTA.UF_CONSUMIDORColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsVALOR_SISCOMEXNull() {
                return this.IsNull(this.tableCOML_NOTA.VALOR_SISCOMEXColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetVALOR_SISCOMEXNull() {
                this[this.tableCOML_NOTA.VALOR_SISCOMEXColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsVALOR_IPI_FRETENull() {
                return this.IsNull(this.tableCOML_NOTA.VALOR_IPI_FRETEColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetVALOR_IPI_FRETENull() {
                this[this.tableCOML_NOTA.VALOR_IPI_FRETEColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsPERC_IPI_FRETENull() {
                return this.IsNull(this.tableCOML_NOTA.PERC_IPI_FRETEColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetPERC_IPI_FRETENull() {
                this[this.tableCOML_NOTA.PERC_IPI_FRETEColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsLOTE_CANCTONull() {
                return this.IsNull(this.tableCOML_NOTA.LOTE_CANCTOColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetLOTE_CANCTONull() {
                this[this.tableCOML_NOTA.LOTE_CANCTOColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsFILIAL_LOTE_CANCTONull() {
                return this.IsNull(this.tableCOML_NOTA.FILIAL_LOTE_CANCTOColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetFILIAL_LOTE_CANCTONull() {
                this[this.tableCOML_NOTA.FILIAL_LOTE_CANCTOColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsVALOR_RETIDONull() {
                return this.IsNull(this.tableCOML_NOTA.VALOR_RETIDOColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetVALOR_RETIDONull() {
                this[this.tableCOML_NOTA.VALOR_RETIDOColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsCFOP_STNull() {
                return this.IsNull(this.tableCOML_NOTA.CFOP_STColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetCFOP_STNull() {
                this[this.tableCOML_NOTA.CFOP_STColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsCFOP_DESC_STNull() {
                return this.IsNull(this.tableCOML_NOTA.CFOP_DESC_STColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetCFOP_DESC_STNull() {
                this[this.tableCOML_NOTA.CFOP_DESC_STColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsCFOP_STSEQNull() {
                return this.IsNull(this.tableCOML_NOTA.CFOP_STSEQColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetCFOP_STSEQNull() {
                this[this.tableCOML_NOTA.CFOP_STSEQColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsTIPO_SOSNull() {
                return this.IsNull(this.tableCOML_NOTA.TIPO_SOSColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetTIPO_SOSNull() {
                this[this.tableCOML_NOTA.TIPO_SOSColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsCOD_ISSQN_MUNICIPIONull() {
                return this.IsNull(this.tableCOML_NOTA.COD_ISSQN_MUNICIPIOColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetCOD_ISSQN_MUNICIPIONull() {
                this[this.tableCOML_NOTA.COD_ISSQN_MUNICIPIOColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsCOD_ISSQNNull() {
                return this.IsNull(this.tableCOML_NOTA.COD_ISSQNColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetCOD_ISSQNNull() {
                this[this.tableCOML_NOTA.COD_ISSQNColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsVALOR_SEGURONull() {
                return this.IsNull(this.tableCOML_NOTA.VALOR_SEGUROColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetVALOR_SEGURONull() {
                this[this.tableCOML_NOTA.VALOR_SEGUROColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsCHAVE_NFENull() {
                return this.IsNull(this.tableCOML_NOTA.CHAVE_NFEColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetCHAVE_NFENull() {
                this[this.tableCOML_NOTA.CHAVE_NFEColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsRECIBO_NFENull() {
                return this.IsNull(this.tableCOML_NOTA.RECIBO_NFEColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetRECIBO_NFENull() {
                this[this.tableCOML_NOTA.RECIBO_NFEColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsXML_NFENull() {
                return this.IsNull(this.tableCOML_NOTA.XML_NFEColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetXML_NFENull() {
                this[this.tableCOML_NOTA.XML_NFEColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsBASE_ICMS_ITEMNull() {
                return this.IsNull(this.tableCOML_NOTA.BASE_ICMS_ITEMColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetBASE_ICMS_ITEMNull() {
                this[this.tableCOML_NOTA.BASE_ICMS_ITEMColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsBASE_IPI_ITEMNull() {
                return this.IsNull(this.tableCOML_NOTA.BASE_IPI_ITEMColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetBASE_IPI_ITEMNull() {
                this[this.tableCOML_NOTA.BASE_IPI_ITEMColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsVALOR_ICMS_ITEMNull() {
                return this.IsNull(this.tableCOML_NOTA.VALOR_ICMS_ITEMColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetVALOR_ICMS_ITEMNull() {
                this[this.tableCOML_NOTA.VALOR_ICMS_ITEMColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsVALOR_IPI_ITEMNull() {
                return this.IsNull(this.tableCOML_NOTA.VALOR_IPI_ITEMColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetVALOR_IPI_ITEMNull() {
                this[this.tableCOML_NOTA.VALOR_IPI_ITEMColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsCODIGO_BARRAS_NFENull() {
                return this.IsNull(this.tableCOML_NOTA.CODIGO_BARRAS_NFEColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetCODIGO_BARRAS_NFENull() {
                this[this.tableCOML_NOTA.CODIGO_BARRAS_NFEColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsNOME_CERTIFICADO_NFENull() {
                return this.IsNull(this.tableCOML_NOTA.NOME_CERTIFICADO_NFEColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetNOME_CERTIFICADO_NFENull() {
                this[this.tableCOML_NOTA.NOME_CERTIFICADO_NFEColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsPROTOCOLO_NFENull() {
                return this.IsNull(this.tableCOML_NOTA.PROTOCOLO_NFEColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetPROTOCOLO_NFENull() {
                this[this.tableCOML_NOTA.PROTOCOLO_NFEColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsXML_PROTOCOLO_NFENull() {
                return this.IsNull(this.tableCOML_NOTA.XML_PROTOCOLO_NFEColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetXML_PROTOCOLO_NFENull() {
                this[this.tableCOML_NOTA.XML_PROTOCOLO_NFEColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsRETEM_STNull() {
                return this.IsNull(this.tableCOML_NOTA.RETEM_STColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetRETEM_STNull() {
                this[this.tableCOML_NOTA.RETEM_STColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsDATA_HORA_IMPRESSAONull() {
                return this.IsNull(this.tableCOML_NOTA.DATA_HORA_IMPRESSAOColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetDATA_HORA_IMPRESSAONull() {
                this[this.tableCOML_NOTA.DATA_HORA_IMPRESSAOColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsMODELONull() {
                return this.IsNull(this.tableCOML_NOTA.MODELOColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetMODELONull() {
                this[this.tableCOML_NOTA.MODELOColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsCOMPLEMENTO_REF_NFNull() {
                return this.IsNull(this.tableCOML_NOTA.COMPLEMENTO_REF_NFColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetCOMPLEMENTO_REF_NFNull() {
                this[this.tableCOML_NOTA.COMPLEMENTO_REF_NFColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsNF_INUTILIZADANull() {
                return this.IsNull(this.tableCOML_NOTA.NF_INUTILIZADAColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetNF_INUTILIZADANull() {
                this[this.tableCOML_NOTA.NF_INUTILIZADAColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsNF_INUTILIZADA_DATANull() {
                return this.IsNull(this.tableCOML_NOTA.NF_INUTILIZADA_DATAColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetNF_INUTILIZADA_DATANull() {
                this[this.tableCOML_NOTA.NF_INUTILIZADA_DATAColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsLOG_OLDNull() {
                return this.IsNull(this.tableCOML_NOTA.LOG_OLDColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetLOG_OLDNull() {
                this[this.tableCOML_NOTA.LOG_OLDColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsPERC_ICMS_EXIBIDONull() {
                return this.IsNull(this.tableCOML_NOTA.PERC_ICMS_EXIBIDOColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetPERC_ICMS_EXIBIDONull() {
                this[this.tableCOML_NOTA.PERC_ICMS_EXIBIDOColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsBASE_ICMS_EXIBIDONull() {
                return this.IsNull(this.tableCOML_NOTA.BASE_ICMS_EXIBIDOColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetBASE_ICMS_EXIBIDONull() {
                this[this.tableCOML_NOTA.BASE_ICMS_EXIBIDOColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsVALOR_ICMS_EXIBIDONull() {
                return this.IsNull(this.tableCOML_NOTA.VALOR_ICMS_EXIBIDOColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetVALOR_ICMS_EXIBIDONull() {
                this[this.tableCOML_NOTA.VALOR_ICMS_EXIBIDOColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsBANCONull() {
                return this.IsNull(this.tableCOML_NOTA.BANCOColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetBANCONull() {
                this[this.tableCOML_NOTA.BANCOColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsXML_CANCELAMENTONull() {
                return this.IsNull(this.tableCOML_NOTA.XML_CANCELAMENTOColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetXML_CANCELAMENTONull() {
                this[this.tableCOML_NOTA.XML_CANCELAMENTOColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsDATA_RETORNO_CANCTO_NFENull() {
                return this.IsNull(this.tableCOML_NOTA.DATA_RETORNO_CANCTO_NFEColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetDATA_RETORNO_CANCTO_NFENull() {
                this[this.tableCOML_NOTA.DATA_RETORNO_CANCTO_NFEColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsNUMERO_CONTROLENull() {
                return this.IsNull(this.tableCOML_NOTA.NUMERO_CONTROLEColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetNUMERO_CONTROLENull() {
                this[this.tableCOML_NOTA.NUMERO_CONTROLEColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsPROGRAMA_ORIGEMNull() {
                return this.IsNull(this.tableCOML_NOTA.PROGRAMA_ORIGEMColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetPROGRAMA_ORIGEMNull() {
                this[this.tableCOML_NOTA.PROGRAMA_ORIGEMColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsPERC_INSSNull() {
                return this.IsNull(this.tableCOML_NOTA.PERC_INSSColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetPERC_INSSNull() {
                this[this.tableCOML_NOTA.PERC_INSSColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsVALOR_INSSNull() {
                return this.IsNull(this.tableCOML_NOTA.VALOR_INSSColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetVALOR_INSSNull() {
                this[this.tableCOML_NOTA.VALOR_INSSColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsTIPO_CALCULO_PESONull() {
                return this.IsNull(this.tableCOML_NOTA.TIPO_CALCULO_PESOColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetTIPO_CALCULO_PESONull() {
                this[this.tableCOML_NOTA.TIPO_CALCULO_PESOColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsLOTE_CONTROLENull() {
                return this.IsNull(this.tableCOML_NOTA.LOTE_CONTROLEColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetLOTE_CONTROLENull() {
                this[this.tableCOML_NOTA.LOTE_CONTROLEColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsVALOR_DESC_SERVICONull() {
                return this.IsNull(this.tableCOML_NOTA.VALOR_DESC_SERVICOColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetVALOR_DESC_SERVICONull() {
                this[this.tableCOML_NOTA.VALOR_DESC_SERVICOColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsVALOR_DESC_PRODUTONull() {
                return this.IsNull(this.tableCOML_NOTA.VALOR_DESC_PRODUTOColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetVALOR_DESC_PRODUTONull() {
                this[this.tableCOML_NOTA.VALOR_DESC_PRODUTOColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsVALOR_ITEM_SERVICONull() {
                return this.IsNull(this.tableCOML_NOTA.VALOR_ITEM_SERVICOColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetVALOR_ITEM_SERVICONull() {
                this[this.tableCOML_NOTA.VALOR_ITEM_SERVICOColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsVALOR_ITEM_PRODUTONull() {
                return this.IsNull(this.tableCOML_NOTA.VALOR_ITEM_PRODUTOColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetVALOR_ITEM_PRODUTONull() {
                this[this.tableCOML_NOTA.VALOR_ITEM_PRODUTOColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsVALOR_BASE_FINANCEIRONull() {
                return this.IsNull(this.tableCOML_NOTA.VALOR_BASE_FINANCEIROColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetVALOR_BASE_FINANCEIRONull() {
                this[this.tableCOML_NOTA.VALOR_BASE_FINANCEIROColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsLOTE_SINALNull() {
                return this.IsNull(this.tableCOML_NOTA.LOTE_SINALColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetLOTE_SINALNull() {
                this[this.tableCOML_NOTA.LOTE_SINALColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsEMISSAO_SINALNull() {
                return this.IsNull(this.tableCOML_NOTA.EMISSAO_SINALColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetEMISSAO_SINALNull() {
                this[this.tableCOML_NOTA.EMISSAO_SINALColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsPERC_RETENCAONull() {
                return this.IsNull(this.tableCOML_NOTA.PERC_RETENCAOColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetPERC_RETENCAONull() {
                this[this.tableCOML_NOTA.PERC_RETENCAOColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsOPTANTE_SIMPLESNull() {
                return this.IsNull(this.tableCOML_NOTA.OPTANTE_SIMPLESColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetOPTANTE_SIMPLESNull() {
                this[this.tableCOML_NOTA.OPTANTE_SIMPLESColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsPERC_CREDITA_FRETENull() {
                return this.IsNull(this.tableCOML_NOTA.PERC_CREDITA_FRETEColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetPERC_CREDITA_FRETENull() {
                this[this.tableCOML_NOTA.PERC_CREDITA_FRETEColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsLOTE_NUMERONull() {
                return this.IsNull(this.tableCOML_NOTA.LOTE_NUMEROColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetLOTE_NUMERONull() {
                this[this.tableCOML_NOTA.LOTE_NUMEROColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsLOTE_RECIBO_IDNull() {
                return this.IsNull(this.tableCOML_NOTA.LOTE_RECIBO_IDColumn);
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public void SetLOTE_RECIBO_IDNull() {
                this[this.tableCOML_NOTA.LOTE_RECIBO_IDColumn] = global::System.Convert.DBNull;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            public bool IsLOTE_RECIBO_DATANull() {
                return this.IsNull(this.tableCOML_NOTA.LOTE_RECIBO_DATAColumn);
            }
        }
    }
}
