namespace testeNFe {
    public partial class DataSet1 : global::System.Data.DataSet {
        public partial class COML_NOTARow : global::System.Data.DataRow {
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PERC_CREDITA_FRETE {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.PERC_CREDITA_FRETEColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PERC_CREDITA_FRETE\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.PERC_CREDITA_FRETEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal LOTE_NUMERO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.LOTE_NUMEROColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'LOTE_NUMERO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.LOTE_NUMEROColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string LOTE_RECIBO_ID {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.LOTE_RECIBO_IDColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'LOTE_RECIBO_ID\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.LOTE_RECIBO_IDColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string LOTE_RECIBO_DATA {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.LOTE_RECIBO_DATAColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'LOTE_RECIBO_DATA\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.LOTE_RECIBO_DATAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string LOTE_NFE_AUTORIZADO {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.LOTE_NFE_AUTORIZADOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'LOTE_NFE_AUTORIZADO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.LOTE_NFE_AUTORIZADOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PERC_SUFRAMA {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.PERC_SUFRAMAColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PERC_SUFRAMA\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.PERC_SUFRAMAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string COMPLEMENTO_REF_SERIE {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.COMPLEMENTO_REF_SERIEColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'COMPLEMENTO_REF_SERIE\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.COMPLEMENTO_REF_SERIEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string NFE_DENEGADA {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.NFE_DENEGADAColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'NFE_DENEGADA\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.NFE_DENEGADAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal MOEDA_FINANCEIRO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.MOEDA_FINANCEIROColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'MOEDA_FINANCEIRO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.MOEDA_FINANCEIROColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public System.DateTime ENVIO_EMAIL {
                get {
                    try {
                        return ((System.DateTime)(this[this.tableCOML_NOTA.ENVIO_EMAILColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'ENVIO_EMAIL\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.ENVIO_EMAILColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public SIST_EMPRESARow SIST_EMPRESARowParent {
                get {
                    return ((SIST_EMPRESARow)(this.GetParentRow(this.Table.ParentRelations["COML_NOTA_FK1990448222420"])));
                }
                set {
                    this.SetParentRow(value, this.Table.ParentRelations["COML_NOTA_FK1990448222420"]);
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public SIST_CORRENTISTARow SIST_CORRENTISTARow {
                get {
                    return ((SIST_CORRENTISTARow)(this.GetParentRow(this.Table.ParentRelations["COML_NOTA_CORRENTISTA_FK"])));
                }
                set {
                    this.SetParentRow(value, this.Table.ParentRelations["COML_NOTA_CORRENTISTA_FK"]);
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsDATA_CANCNull() {
                return this.IsNull(this.tableCOML_NOTA.DATA_CANCColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetDATA_CANCNull() {
                this[this.tableCOML_NOTA.DATA_CANCColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsMOTIVO_CANCNull() {
                return this.IsNull(this.tableCOML_NOTA.MOTIVO_CANCColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetMOTIVO_CANCNull() {
                this[this.tableCOML_NOTA.MOTIVO_CANCColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsNAT_OPERACAONull() {
                return this.IsNull(this.tableCOML_NOTA.NAT_OPERACAOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetNAT_OPERACAONull() {
                this[this.tableCOML_NOTA.NAT_OPERACAOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsPEDIDONull() {
                return this.IsNull(this.tableCOML_NOTA.PEDIDOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetPEDIDONull() {
                this[this.tableCOML_NOTA.PEDIDOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsEMBARQUENull() {
                return this.IsNull(this.tableCOML_NOTA.EMBARQUEColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetEMBARQUENull() {
                this[this.tableCOML_NOTA.EMBARQUEColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsCARGANull() {
                return this.IsNull(this.tableCOML_NOTA.CARGAColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetCARGANull() {
                this[this.tableCOML_NOTA.CARGAColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsDOLAR_FATNull() {
                return this.IsNull(this.tableCOML_NOTA.DOLAR_FATColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetDOLAR_FATNull() {
                this[this.tableCOML_NOTA.DOLAR_FATColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsNFF_DEVOLUCAONull() {
                return this.IsNull(this.tableCOML_NOTA.NFF_DEVOLUCAOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetNFF_DEVOLUCAONull() {
                this[this.tableCOML_NOTA.NFF_DEVOLUCAOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsOBSNull() {
                return this.IsNull(this.tableCOML_NOTA.OBSColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetOBSNull() {
                this[this.tableCOML_NOTA.OBSColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsDESTINATARIONull() {
                return this.IsNull(this.tableCOML_NOTA.DESTINATARIOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetDESTINATARIONull() {
                this[this.tableCOML_NOTA.DESTINATARIOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsTRANSPNull() {
                return this.IsNull(this.tableCOML_NOTA.TRANSPColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetTRANSPNull() {
                this[this.tableCOML_NOTA.TRANSPColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsQTDE_ESPECIENull() {
                return this.IsNull(this.tableCOML_NOTA.QTDE_ESPECIEColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetQTDE_ESPECIENull() {
                this[this.tableCOML_NOTA.QTDE_ESPECIEColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsESPECIENull() {
                return this.IsNull(this.tableCOML_NOTA.ESPECIEColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetESPECIENull() {
                this[this.tableCOML_NOTA.ESPECIEColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsPESO_LIQUIDONull() {
                return this.IsNull(this.tableCOML_NOTA.PESO_LIQUIDOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetPESO_LIQUIDONull() {
                this[this.tableCOML_NOTA.PESO_LIQUIDOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsPESO_BRUTONull() {
                return this.IsNull(this.tableCOML_NOTA.PESO_BRUTOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetPESO_BRUTONull() {
                this[this.tableCOML_NOTA.PESO_BRUTOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsCOD_OBSNull() {
                return this.IsNull(this.tableCOML_NOTA.COD_OBSColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetCOD_OBSNull() {
                this[this.tableCOML_NOTA.COD_OBSColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsSOSNull() {
                return this.IsNull(this.tableCOML_NOTA.SOSColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetSOSNull() {
                this[this.tableCOML_NOTA.SOSColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsDESC_NAT_OPERACAONull() {
                return this.IsNull(this.tableCOML_NOTA.DESC_NAT_OPERACAOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetDESC_NAT_OPERACAONull() {
                this[this.tableCOML_NOTA.DESC_NAT_OPERACAOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsCFOP_SERVICONull() {
                return this.IsNull(this.tableCOML_NOTA.CFOP_SERVICOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetCFOP_SERVICONull() {
                this[this.tableCOML_NOTA.CFOP_SERVICOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsCFOP_DESC_SERVICONull() {
                return this.IsNull(this.tableCOML_NOTA.CFOP_DESC_SERVICOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetCFOP_DESC_SERVICONull() {
                this[this.tableCOML_NOTA.CFOP_DESC_SERVICOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsPAGAMENTONull() {
                return this.IsNull(this.tableCOML_NOTA.PAGAMENTOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetPAGAMENTONull() {
                this[this.tableCOML_NOTA.PAGAMENTOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsNAT_OPERACAOSEQNull() {
                return this.IsNull(this.tableCOML_NOTA.NAT_OPERACAOSEQColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetNAT_OPERACAOSEQNull() {
                this[this.tableCOML_NOTA.NAT_OPERACAOSEQColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsCFOP_SERVICOSEQNull() {
                return this.IsNull(this.tableCOML_NOTA.CFOP_SERVICOSEQColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetCFOP_SERVICOSEQNull() {
                this[this.tableCOML_NOTA.CFOP_SERVICOSEQColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsVLR_SERVICOSNull() {
                return this.IsNull(this.tableCOML_NOTA.VLR_SERVICOSColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetVLR_SERVICOSNull() {
                this[this.tableCOML_NOTA.VLR_SERVICOSColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsDESTACA_ICMSNull() {
                return this.IsNull(this.tableCOML_NOTA.DESTACA_ICMSColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetDESTACA_ICMSNull() {
                this[this.tableCOML_NOTA.DESTACA_ICMSColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsNOTA_AVULSANull() {
                return this.IsNull(this.tableCOML_NOTA.NOTA_AVULSAColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetNOTA_AVULSANull() {
                this[this.tableCOML_NOTA.NOTA_AVULSAColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsREPRESNull() {
                return this.IsNull(this.tableCOML_NOTA.REPRESColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetREPRESNull() {
                this[this.tableCOML_NOTA.REPRESColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsPERC_DESCONTONull() {
                return this.IsNull(this.tableCOML_NOTA.PERC_DESCONTOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetPERC_DESCONTONull() {
                this[this.tableCOML_NOTA.PERC_DESCONTOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsMARCANull() {
                return this.IsNull(this.tableCOML_NOTA.MARCAColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetMARCANull() {
                this[this.tableCOML_NOTA.MARCAColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsNUMERONull() {
                return this.IsNull(this.tableCOML_NOTA.NUMEROColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetNUMERONull() {
                this[this.tableCOML_NOTA.NUMEROColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsDATA_SAIDANull() {
                return this.IsNull(this.tableCOML_NOTA.DATA_SAIDAColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetDATA_SAIDANull() {
                this[this.tableCOML_NOTA.DATA_SAIDAColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsROMANEIONull() {
                return this.IsNull(this.tableCOML_NOTA.ROMANEIOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetROMANEIONull() {
                this[this.tableCOML_NOTA.ROMANEIOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsPRE_NOTANull() {
                return this.IsNull(this.tableCOML_NOTA.PRE_NOTAColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetPRE_NOTANull() {
                this[this.tableCOML_NOTA.PRE_NOTAColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsCAMBAMNull() {
                return this.IsNull(this.tableCOML_NOTA.CAMBAMColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetCAMBAMNull() {
                this[this.tableCOML_NOTA.CAMBAMColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsPRAZO_PRE_NOTANull() {
                return this.IsNull(this.tableCOML_NOTA.PRAZO_PRE_NOTAColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetPRAZO_PRE_NOTANull() {
                this[this.tableCOML_NOTA.PRAZO_PRE_NOTAColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsNUMERO_FORMULARIONull() {
                return this.IsNull(this.tableCOML_NOTA.NUMERO_FORMULARIOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetNUMERO_FORMULARIONull() {
                this[this.tableCOML_NOTA.NUMERO_FORMULARIOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsESCRITA_FISCALNull() {
                return this.IsNull(this.tableCOML_NOTA.ESCRITA_FISCALColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetESCRITA_FISCALNull() {
                this[this.tableCOML_NOTA.ESCRITA_FISCALColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsLOTE_CONTABILNull() {
                return this.IsNull(this.tableCOML_NOTA.LOTE_CONTABILColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetLOTE_CONTABILNull() {
                this[this.tableCOML_NOTA.LOTE_CONTABILColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsREGISTRO_FRETE_ISENTONull() {
                return this.IsNull(this.tableCOML_NOTA.REGISTRO_FRETE_ISENTOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetREGISTRO_FRETE_ISENTONull() {
                this[this.tableCOML_NOTA.REGISTRO_FRETE_ISENTOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsMOTORISTANull() {
                return this.IsNull(this.tableCOML_NOTA.MOTORISTAColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetMOTORISTANull() {
                this[this.tableCOML_NOTA.MOTORISTAColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsPLACANull() {
                return this.IsNull(this.tableCOML_NOTA.PLACAColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetPLACANull() {
                this[this.tableCOML_NOTA.PLACAColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsFILIAL_LOTENull() {
                return this.IsNull(this.tableCOML_NOTA.FILIAL_LOTEColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetFILIAL_LOTENull() {
                this[this.tableCOML_NOTA.FILIAL_LOTEColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsMANIFESTONull() {
                return this.IsNull(this.tableCOML_NOTA.MANIFESTOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetMANIFESTONull() {
                this[this.tableCOML_NOTA.MANIFESTOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsFILIAL_MANIFESTONull() {
                return this.IsNull(this.tableCOML_NOTA.FILIAL_MANIFESTOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetFILIAL_MANIFESTONull() {
                this[this.tableCOML_NOTA.FILIAL_MANIFESTOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsCUPOM_FISCALNull() {
                return this.IsNull(this.tableCOML_NOTA.CUPOM_FISCALColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetCUPOM_FISCALNull() {
                this[this.tableCOML_NOTA.CUPOM_FISCALColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsFILIAL_PEDIDONull() {
                return this.IsNull(this.tableCOML_NOTA.FILIAL_PEDIDOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetFILIAL_PEDIDONull() {
                this[this.tableCOML_NOTA.FILIAL_PEDIDOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsFILIAL_CARGANull() {
                return this.IsNull(this.tableCOML_NOTA.FILIAL_CARGAColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetFILIAL_CARGANull() {
                this[this.tableCOML_NOTA.FILIAL_CARGAColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsTITULO_FRETENull() {
                return this.IsNull(this.tableCOML_NOTA.TITULO_FRETEColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetTITULO_FRETENull() {
                this[this.tableCOML_NOTA.TITULO_FRETEColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsFORMA_PAGTONull() {
                return this.IsNull(this.tableCOML_NOTA.FORMA_PAGTOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetFORMA_PAGTONull() {
                this[this.tableCOML_NOTA.FORMA_PAGTOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsSUPERVISORNull() {
                return this.IsNull(this.tableCOML_NOTA.SUPERVISORColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetSUPERVISORNull() {
                this[this.tableCOML_NOTA.SUPERVISORColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsTITULO_PADRAONull() {
                return this.IsNull(this.tableCOML_NOTA.TITULO_PADRAOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetTITULO_PADRAONull() {
                this[this.tableCOML_NOTA.TITULO_PADRAOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsNOTA_PARCIALNull() {
                return this.IsNull(this.tableCOML_NOTA.NOTA_PARCIALColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetNOTA_PARCIALNull() {
                this[this.tableCOML_NOTA.NOTA_PARCIALColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsUSUARIO_CANCNull() {
                return this.IsNull(this.tableCOML_NOTA.USUARIO_CANCColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetUSUARIO_CANCNull() {
                this[this.tableCOML_NOTA.USUARIO_CANCColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsOBS_SERVICONull() {
                return this.IsNull(this.tableCOML_NOTA.OBS_SERVICOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetOBS_SERVICONull() {
                this[this.tableCOML_NOTA.OBS_SERVICOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsORDEM_COMPRANull() {
                return this.IsNull(this.tableCOML_NOTA.ORDEM_COMPRAColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetORDEM_COMPRANull() {
                this[this.tableCOML_NOTA.ORDEM_COMPRAColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsVENDEDOR_EXTERNONull() {
                return this.IsNull(this.tableCOML_NOTA.VENDEDOR_EXTERNOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetVENDEDOR_EXTERNONull() {
                this[this.tableCOML_NOTA.VENDEDOR_EXTERNOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsKMNull() {
                return this.IsNull(this.tableCOML_NOTA.KMColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetKMNull() {
                this[this.tableCOML_NOTA.KMColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsUSUARIO_DESCONTONull() {
                return this.IsNull(this.tableCOML_NOTA.USUARIO_DESCONTOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetUSUARIO_DESCONTONull() {
                this[this.tableCOML_NOTA.USUARIO_DESCONTOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsVALOR_FRETE_DISCRIMINADONull() {
                return this.IsNull(this.tableCOML_NOTA.VALOR_FRETE_DISCRIMINADOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetVALOR_FRETE_DISCRIMINADONull() {
                this[this.tableCOML_NOTA.VALOR_FRETE_DISCRIMINADOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsDATA_VISTO_EXPEDICAONull() {
                return this.IsNull(this.tableCOML_NOTA.DATA_VISTO_EXPEDICAOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetDATA_VISTO_EXPEDICAONull() {
                this[this.tableCOML_NOTA.DATA_VISTO_EXPEDICAOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsLOGIN_VISTONull() {
                return this.IsNull(this.tableCOML_NOTA.LOGIN_VISTOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetLOGIN_VISTONull() {
                this[this.tableCOML_NOTA.LOGIN_VISTOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsCOMPRADORNull() {
                return this.IsNull(this.tableCOML_NOTA.COMPRADORColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetCOMPRADORNull() {
                this[this.tableCOML_NOTA.COMPRADORColumn] = global::System.Convert.DBNull;
            }
        }
    }
}
#pragma warning restore 1591
