// The members of DataSet1 that its slices (DataSet1.cs, DataSet1.*.Designer.cs) leave out, in the
// form the slices are written in. COML_NOTA's column 53, named nowhere, is CLIENTE: it holds the
// correntista's CODIGO, as coml_pedido.cliente does in the ERP.
#pragma warning disable 1591
namespace testeNFe {
    
    public partial class DataSet1 {
        
        private COML_NOTADataTable tableCOML_NOTA;
        
        private SIST_EMPRESADataTable tableSIST_EMPRESA;
        
        private SIST_CORRENTISTADataTable tableSIST_CORRENTISTA;
        
        private COML_NOTA_ITENSDataTable tableCOML_NOTA_ITENS;
        
        private global::System.Data.DataRelation relationCOML_NOTA_FK1990448222420;
        
        private global::System.Data.DataRelation relationCOML_NOTA_ITE_FK1990449437150;
        
        private global::System.Data.DataRelation relationCOML_NOTA_ITENS_NOTA_FK;
        
        private global::System.Data.DataRelation relationCOML_NOTA_CORRENTISTA_FK;
        
        private global::System.Data.DataRelation relationCOML_NOTA_SIST_CORRENTISTA;
        
        private global::System.Data.SchemaSerializationMode _schemaSerializationMode = global::System.Data.SchemaSerializationMode.IncludeSchema;
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        public DataSet1() {
            this.BeginInit();
            this.InitClass();
            global::System.ComponentModel.CollectionChangeEventHandler schemaChangedHandler = new global::System.ComponentModel.CollectionChangeEventHandler(this.SchemaChanged);
            base.Tables.CollectionChanged += schemaChangedHandler;
            base.Relations.CollectionChanged += schemaChangedHandler;
            this.EndInit();
        }
        
        /// <summary>
        /// Rebuilds the DataSet from serialization: from its binary form, or from the schema and
        /// diffgram it carries in XML form.
        /// </summary>
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        protected DataSet1(global::System.Runtime.Serialization.SerializationInfo info, global::System.Runtime.Serialization.StreamingContext context) : 
                base(info, context, false) {
            if ((this.IsBinarySerialized(info, context) == true)) {
                this.InitVars(false);
                global::System.ComponentModel.CollectionChangeEventHandler schemaChangedHandler1 = new global::System.ComponentModel.CollectionChangeEventHandler(this.SchemaChanged);
                this.Tables.CollectionChanged += schemaChangedHandler1;
                this.Relations.CollectionChanged += schemaChangedHandler1;
                return;
            }
            string strSchema = ((string)(info.GetValue("XmlSchema", typeof(string))));
            if ((this.DetermineSchemaSerializationMode(info, context) == global::System.Data.SchemaSerializationMode.IncludeSchema)) {
                global::System.Data.DataSet ds = new global::System.Data.DataSet();
                ds.ReadXmlSchema(new global::System.Xml.XmlTextReader(new global::System.IO.StringReader(strSchema)));
                if ((ds.Tables["COML_NOTA"] != null)) {
                    base.Tables.Add(new COML_NOTADataTable(ds.Tables["COML_NOTA"]));
                }
                if ((ds.Tables["SIST_EMPRESA"] != null)) {
                    base.Tables.Add(new SIST_EMPRESADataTable(ds.Tables["SIST_EMPRESA"]));
                }
                if ((ds.Tables["SIST_CORRENTISTA"] != null)) {
                    base.Tables.Add(new SIST_CORRENTISTADataTable(ds.Tables["SIST_CORRENTISTA"]));
                }
                if ((ds.Tables["COML_NOTA_ITENS"] != null)) {
                    base.Tables.Add(new COML_NOTA_ITENSDataTable(ds.Tables["COML_NOTA_ITENS"]));
                }
                this.DataSetName = ds.DataSetName;
                this.Prefix = ds.Prefix;
                this.Namespace = ds.Namespace;
                this.Locale = ds.Locale;
                this.CaseSensitive = ds.CaseSensitive;
                this.EnforceConstraints = ds.EnforceConstraints;
                this.Merge(ds, false, global::System.Data.MissingSchemaAction.Add);
                this.InitVars();
            }
            else {
                this.ReadXmlSchema(new global::System.Xml.XmlTextReader(new global::System.IO.StringReader(strSchema)));
            }
            this.GetSerializationData(info, context);
            global::System.ComponentModel.CollectionChangeEventHandler schemaChangedHandler = new global::System.ComponentModel.CollectionChangeEventHandler(this.SchemaChanged);
            base.Tables.CollectionChanged += schemaChangedHandler;
            this.Relations.CollectionChanged += schemaChangedHandler;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
        public COML_NOTADataTable COML_NOTA {
            get {
                return this.tableCOML_NOTA;
            }
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
        public SIST_EMPRESADataTable SIST_EMPRESA {
            get {
                return this.tableSIST_EMPRESA;
            }
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
        public SIST_CORRENTISTADataTable SIST_CORRENTISTA {
            get {
                return this.tableSIST_CORRENTISTA;
            }
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        [global::System.ComponentModel.DesignerSerializationVisibility(global::System.ComponentModel.DesignerSerializationVisibility.Content)]
        public COML_NOTA_ITENSDataTable COML_NOTA_ITENS {
            get {
                return this.tableCOML_NOTA_ITENS;
            }
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.BrowsableAttribute(true)]
        [global::System.ComponentModel.DesignerSerializationVisibilityAttribute(global::System.ComponentModel.DesignerSerializationVisibility.Visible)]
        public override global::System.Data.SchemaSerializationMode SchemaSerializationMode {
            get {
                return this._schemaSerializationMode;
            }
            set {
                this._schemaSerializationMode = value;
            }
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.DesignerSerializationVisibilityAttribute(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public new global::System.Data.DataTableCollection Tables {
            get {
                return base.Tables;
            }
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.DesignerSerializationVisibilityAttribute(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public new global::System.Data.DataRelationCollection Relations {
            get {
                return base.Relations;
            }
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        protected override void InitializeDerivedDataSet() {
            this.BeginInit();
            this.InitClass();
            this.EndInit();
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        public override global::System.Data.DataSet Clone() {
            DataSet1 cln = ((DataSet1)(base.Clone()));
            cln.InitVars();
            cln.SchemaSerializationMode = this.SchemaSerializationMode;
            return cln;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        protected override bool ShouldSerializeTables() {
            return false;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        protected override bool ShouldSerializeRelations() {
            return false;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        protected override void ReadXmlSerializable(global::System.Xml.XmlReader reader) {
            if ((this.DetermineSchemaSerializationMode(reader) == global::System.Data.SchemaSerializationMode.IncludeSchema)) {
                this.Reset();
                global::System.Data.DataSet ds = new global::System.Data.DataSet();
                ds.ReadXml(reader);
                if ((ds.Tables["COML_NOTA"] != null)) {
                    base.Tables.Add(new COML_NOTADataTable(ds.Tables["COML_NOTA"]));
                }
                if ((ds.Tables["SIST_EMPRESA"] != null)) {
                    base.Tables.Add(new SIST_EMPRESADataTable(ds.Tables["SIST_EMPRESA"]));
                }
                if ((ds.Tables["SIST_CORRENTISTA"] != null)) {
                    base.Tables.Add(new SIST_CORRENTISTADataTable(ds.Tables["SIST_CORRENTISTA"]));
                }
                if ((ds.Tables["COML_NOTA_ITENS"] != null)) {
                    base.Tables.Add(new COML_NOTA_ITENSDataTable(ds.Tables["COML_NOTA_ITENS"]));
                }
                this.DataSetName = ds.DataSetName;
                this.Prefix = ds.Prefix;
                this.Namespace = ds.Namespace;
                this.Locale = ds.Locale;
                this.CaseSensitive = ds.CaseSensitive;
                this.EnforceConstraints = ds.EnforceConstraints;
                this.Merge(ds, false, global::System.Data.MissingSchemaAction.Add);
                this.InitVars();
            }
            else {
                this.ReadXml(reader);
                this.InitVars();
            }
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        protected override global::System.Xml.Schema.XmlSchema GetSchemaSerializable() {
            global::System.IO.MemoryStream stream = new global::System.IO.MemoryStream();
            this.WriteXmlSchema(new global::System.Xml.XmlTextWriter(stream, null));
            stream.Position = 0;
            return global::System.Xml.Schema.XmlSchema.Read(new global::System.Xml.XmlTextReader(stream), null);
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        internal void InitVars() {
            this.InitVars(true);
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        internal void InitVars(bool initTable) {
            this.tableCOML_NOTA = ((COML_NOTADataTable)(base.Tables["COML_NOTA"]));
            if ((initTable == true)) {
                if ((this.tableCOML_NOTA != null)) {
                    this.tableCOML_NOTA.InitVars();
                }
            }
            this.tableSIST_EMPRESA = ((SIST_EMPRESADataTable)(base.Tables["SIST_EMPRESA"]));
            if ((initTable == true)) {
                if ((this.tableSIST_EMPRESA != null)) {
                    this.tableSIST_EMPRESA.InitVars();
                }
            }
            this.tableSIST_CORRENTISTA = ((SIST_CORRENTISTADataTable)(base.Tables["SIST_CORRENTISTA"]));
            if ((initTable == true)) {
                if ((this.tableSIST_CORRENTISTA != null)) {
                    this.tableSIST_CORRENTISTA.InitVars();
                }
            }
            this.tableCOML_NOTA_ITENS = ((COML_NOTA_ITENSDataTable)(base.Tables["COML_NOTA_ITENS"]));
            if ((initTable == true)) {
                if ((this.tableCOML_NOTA_ITENS != null)) {
                    this.tableCOML_NOTA_ITENS.InitVars();
                }
            }
            this.relationCOML_NOTA_FK1990448222420 = this.Relations["COML_NOTA_FK1990448222420"];
            this.relationCOML_NOTA_ITE_FK1990449437150 = this.Relations["COML_NOTA_ITE_FK1990449437150"];
            this.relationCOML_NOTA_ITENS_NOTA_FK = this.Relations["COML_NOTA_ITENS_NOTA_FK"];
            this.relationCOML_NOTA_CORRENTISTA_FK = this.Relations["COML_NOTA_CORRENTISTA_FK"];
            this.relationCOML_NOTA_SIST_CORRENTISTA = this.Relations["COML_NOTA_SIST_CORRENTISTA"];
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        private void InitClass() {
            this.DataSetName = "DataSet1";
            this.Prefix = "";
            this.Namespace = "http://tempuri.org/DataSet1.xsd";
            this.EnforceConstraints = true;
            this.SchemaSerializationMode = global::System.Data.SchemaSerializationMode.IncludeSchema;
            this.tableCOML_NOTA = new COML_NOTADataTable();
            base.Tables.Add(this.tableCOML_NOTA);
            this.tableSIST_EMPRESA = new SIST_EMPRESADataTable();
            base.Tables.Add(this.tableSIST_EMPRESA);
            this.tableSIST_CORRENTISTA = new SIST_CORRENTISTADataTable();
            base.Tables.Add(this.tableSIST_CORRENTISTA);
            this.tableCOML_NOTA_ITENS = new COML_NOTA_ITENSDataTable();
            base.Tables.Add(this.tableCOML_NOTA_ITENS);
            global::System.Data.ForeignKeyConstraint fkc;
            fkc = new global::System.Data.ForeignKeyConstraint("COML_NOTA_FK1990448222420", new global::System.Data.DataColumn[] {
                        this.tableSIST_EMPRESA.EMPRESAColumn,
                        this.tableSIST_EMPRESA.FILIALColumn}, new global::System.Data.DataColumn[] {
                        this.tableCOML_NOTA.EMPRESAColumn,
                        this.tableCOML_NOTA.FILIALColumn});
            this.tableCOML_NOTA.Constraints.Add(fkc);
            fkc.AcceptRejectRule = global::System.Data.AcceptRejectRule.None;
            fkc.DeleteRule = global::System.Data.Rule.Cascade;
            fkc.UpdateRule = global::System.Data.Rule.Cascade;
            fkc = new global::System.Data.ForeignKeyConstraint("COML_NOTA_ITE_FK1990449437150", new global::System.Data.DataColumn[] {
                        this.tableSIST_EMPRESA.EMPRESAColumn,
                        this.tableSIST_EMPRESA.FILIALColumn}, new global::System.Data.DataColumn[] {
                        this.tableCOML_NOTA_ITENS.EMPRESAColumn,
                        this.tableCOML_NOTA_ITENS.FILIALColumn});
            this.tableCOML_NOTA_ITENS.Constraints.Add(fkc);
            fkc.AcceptRejectRule = global::System.Data.AcceptRejectRule.None;
            fkc.DeleteRule = global::System.Data.Rule.Cascade;
            fkc.UpdateRule = global::System.Data.Rule.Cascade;
            fkc = new global::System.Data.ForeignKeyConstraint("COML_NOTA_ITENS_NOTA_FK", new global::System.Data.DataColumn[] {
                        this.tableCOML_NOTA.EMPRESAColumn,
                        this.tableCOML_NOTA.FILIALColumn,
                        this.tableCOML_NOTA.NOTA_FISCALColumn,
                        this.tableCOML_NOTA.SERIEColumn}, new global::System.Data.DataColumn[] {
                        this.tableCOML_NOTA_ITENS.EMPRESAColumn,
                        this.tableCOML_NOTA_ITENS.FILIALColumn,
                        this.tableCOML_NOTA_ITENS.NOTA_FISCALColumn,
                        this.tableCOML_NOTA_ITENS.SERIEColumn});
            this.tableCOML_NOTA_ITENS.Constraints.Add(fkc);
            fkc.AcceptRejectRule = global::System.Data.AcceptRejectRule.None;
            fkc.DeleteRule = global::System.Data.Rule.Cascade;
            fkc.UpdateRule = global::System.Data.Rule.Cascade;
            fkc = new global::System.Data.ForeignKeyConstraint("COML_NOTA_CORRENTISTA_FK", new global::System.Data.DataColumn[] {
                        this.tableSIST_CORRENTISTA.CODIGOColumn}, new global::System.Data.DataColumn[] {
                        this.tableCOML_NOTA.CLIENTEColumn});
            this.tableCOML_NOTA.Constraints.Add(fkc);
            fkc.AcceptRejectRule = global::System.Data.AcceptRejectRule.None;
            fkc.DeleteRule = global::System.Data.Rule.Cascade;
            fkc.UpdateRule = global::System.Data.Rule.Cascade;
            this.relationCOML_NOTA_FK1990448222420 = new global::System.Data.DataRelation("COML_NOTA_FK1990448222420", new global::System.Data.DataColumn[] {
                        this.tableSIST_EMPRESA.EMPRESAColumn,
                        this.tableSIST_EMPRESA.FILIALColumn}, new global::System.Data.DataColumn[] {
                        this.tableCOML_NOTA.EMPRESAColumn,
                        this.tableCOML_NOTA.FILIALColumn}, false);
            this.Relations.Add(this.relationCOML_NOTA_FK1990448222420);
            this.relationCOML_NOTA_ITE_FK1990449437150 = new global::System.Data.DataRelation("COML_NOTA_ITE_FK1990449437150", new global::System.Data.DataColumn[] {
                        this.tableSIST_EMPRESA.EMPRESAColumn,
                        this.tableSIST_EMPRESA.FILIALColumn}, new global::System.Data.DataColumn[] {
                        this.tableCOML_NOTA_ITENS.EMPRESAColumn,
                        this.tableCOML_NOTA_ITENS.FILIALColumn}, false);
            this.Relations.Add(this.relationCOML_NOTA_ITE_FK1990449437150);
            this.relationCOML_NOTA_ITENS_NOTA_FK = new global::System.Data.DataRelation("COML_NOTA_ITENS_NOTA_FK", new global::System.Data.DataColumn[] {
                        this.tableCOML_NOTA.EMPRESAColumn,
                        this.tableCOML_NOTA.FILIALColumn,
                        this.tableCOML_NOTA.NOTA_FISCALColumn,
                        this.tableCOML_NOTA.SERIEColumn}, new global::System.Data.DataColumn[] {
                        this.tableCOML_NOTA_ITENS.EMPRESAColumn,
                        this.tableCOML_NOTA_ITENS.FILIALColumn,
                        this.tableCOML_NOTA_ITENS.NOTA_FISCALColumn,
                        this.tableCOML_NOTA_ITENS.SERIEColumn}, false);
            this.Relations.Add(this.relationCOML_NOTA_ITENS_NOTA_FK);
            this.relationCOML_NOTA_CORRENTISTA_FK = new global::System.Data.DataRelation("COML_NOTA_CORRENTISTA_FK", new global::System.Data.DataColumn[] {
                        this.tableSIST_CORRENTISTA.CODIGOColumn}, new global::System.Data.DataColumn[] {
                        this.tableCOML_NOTA.CLIENTEColumn}, false);
            this.Relations.Add(this.relationCOML_NOTA_CORRENTISTA_FK);
            // The same link as COML_NOTA_CORRENTISTA_FK, seen from the invoice: without constraints,
            // so that several invoices may name one customer.
            this.relationCOML_NOTA_SIST_CORRENTISTA = new global::System.Data.DataRelation("COML_NOTA_SIST_CORRENTISTA", new global::System.Data.DataColumn[] {
                        this.tableCOML_NOTA.CLIENTEColumn}, new global::System.Data.DataColumn[] {
                        this.tableSIST_CORRENTISTA.CODIGOColumn}, false);
            this.Relations.Add(this.relationCOML_NOTA_SIST_CORRENTISTA);
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        private bool ShouldSerializeCOML_NOTA() {
            return false;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        private bool ShouldSerializeSIST_EMPRESA() {
            return false;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        private bool ShouldSerializeSIST_CORRENTISTA() {
            return false;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        private bool ShouldSerializeCOML_NOTA_ITENS() {
            return false;
        }
        
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        private void SchemaChanged(object sender, global::System.ComponentModel.CollectionChangeEventArgs e) {
            if ((e.Action == global::System.ComponentModel.CollectionChangeAction.Remove)) {
                this.InitVars();
            }
        }
        
        /// <summary>
        /// The XML schema of the DataSet for XmlSerializer and web services: any content of the
        /// DataSet's own schema, which is added to the set once.
        /// </summary>
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        public static global::System.Xml.Schema.XmlSchemaComplexType GetTypedDataSetSchema(global::System.Xml.Schema.XmlSchemaSet xs) {
            DataSet1 ds = new DataSet1();
            global::System.Xml.Schema.XmlSchemaComplexType type = new global::System.Xml.Schema.XmlSchemaComplexType();
            global::System.Xml.Schema.XmlSchemaSequence sequence = new global::System.Xml.Schema.XmlSchemaSequence();
            global::System.Xml.Schema.XmlSchemaAny any = new global::System.Xml.Schema.XmlSchemaAny();
            any.Namespace = ds.Namespace;
            sequence.Items.Add(any);
            type.Particle = sequence;
            global::System.Xml.Schema.XmlSchema dsSchema = ds.GetSchemaSerializable();
            if (!xs.Contains(dsSchema.TargetNamespace)) {
                xs.Add(dsSchema);
            }
            return type;
        }
        
        public partial class COML_NOTADataTable {
            
            private global::System.Data.DataColumn columnEMPRESA;
            private global::System.Data.DataColumn columnFILIAL;
            private global::System.Data.DataColumn columnNOTA_FISCAL;
            private global::System.Data.DataColumn columnSITUACAO;
            private global::System.Data.DataColumn columnDATA_CANC;
            private global::System.Data.DataColumn columnMOTIVO_CANC;
            private global::System.Data.DataColumn columnEMISSAO;
            private global::System.Data.DataColumn columnNAT_OPERACAO;
            private global::System.Data.DataColumn columnPEDIDO;
            private global::System.Data.DataColumn columnTIPO_NOTA;
            private global::System.Data.DataColumn columnEMBARQUE;
            private global::System.Data.DataColumn columnCARGA;
            private global::System.Data.DataColumn columnDOLAR_FAT;
            private global::System.Data.DataColumn columnNFF_DEVOLUCAO;
            private global::System.Data.DataColumn columnPRAZOS;
            private global::System.Data.DataColumn columnVALOR_VENDA;
            private global::System.Data.DataColumn columnCOBRANCA;
            private global::System.Data.DataColumn columnVALOR_NOTA;
            private global::System.Data.DataColumn columnOBS;
            private global::System.Data.DataColumn columnDESTINATARIO;
            private global::System.Data.DataColumn columnTRANSP;
            private global::System.Data.DataColumn columnVIA_TRANSPORTE;
            private global::System.Data.DataColumn columnQTDE_ESPECIE;
            private global::System.Data.DataColumn columnESPECIE;
            private global::System.Data.DataColumn columnPESO_LIQUIDO;
            private global::System.Data.DataColumn columnPESO_BRUTO;
            private global::System.Data.DataColumn columnFRETE;
            private global::System.Data.DataColumn columnENTRADA_SAIDA;
            private global::System.Data.DataColumn columnCOD_OBS;
            private global::System.Data.DataColumn columnSOS;
            private global::System.Data.DataColumn columnDESCENDIO;
            private global::System.Data.DataColumn columnQTDE;
            private global::System.Data.DataColumn columnBASE_ICMS;
            private global::System.Data.DataColumn columnVALOR_ICMS;
            private global::System.Data.DataColumn columnBASE_IPI;
            private global::System.Data.DataColumn columnVALOR_IPI;
            private global::System.Data.DataColumn columnVALOR_PIS;
            private global::System.Data.DataColumn columnVALOR_COFINS;
            private global::System.Data.DataColumn columnVALOR_IRRF;
            private global::System.Data.DataColumn columnVALOR_ISS;
            private global::System.Data.DataColumn columnSERIE;
            private global::System.Data.DataColumn columnVALOR_FRETE;
            private global::System.Data.DataColumn columnACRESCIMO_DESCONTO;
            private global::System.Data.DataColumn columnDESC_NAT_OPERACAO;
            private global::System.Data.DataColumn columnCFOP_SERVICO;
            private global::System.Data.DataColumn columnCFOP_DESC_SERVICO;
            private global::System.Data.DataColumn columnPAGAMENTO;
            private global::System.Data.DataColumn columnIMPRESSA;
            private global::System.Data.DataColumn columnBASE_ISS;
            private global::System.Data.DataColumn columnPERC_COMISSAO;
            private global::System.Data.DataColumn columnNAT_OPERACAOSEQ;
            private global::System.Data.DataColumn columnCFOP_SERVICOSEQ;
            private global::System.Data.DataColumn columnVLR_SERVICOS;
            private global::System.Data.DataColumn columnCLIENTE;
            private global::System.Data.DataColumn columnDESTACA_ICMS;
            private global::System.Data.DataColumn columnACRESCIMO;
            private global::System.Data.DataColumn columnDESCONTO;
            private global::System.Data.DataColumn columnNOTA_AVULSA;
            private global::System.Data.DataColumn columnDEDUZ_IRRF;
            private global::System.Data.DataColumn columnREPRES;
            private global::System.Data.DataColumn columnPERC_COMISSAO_2;
            private global::System.Data.DataColumn columnPERC_ICMS;
            private global::System.Data.DataColumn columnENDERECO_ENT;
            private global::System.Data.DataColumn columnBAIRRO_ENT;
            private global::System.Data.DataColumn columnCIDADE_ENT;
            private global::System.Data.DataColumn columnCEP_ENT;
            private global::System.Data.DataColumn columnPERC_REDUCAO_BASE_ICMS;
            private global::System.Data.DataColumn columnPERC_DESCONTO;
            private global::System.Data.DataColumn columnMARCA;
            private global::System.Data.DataColumn columnNUMERO;
            private global::System.Data.DataColumn columnDATA_SAIDA;
            private global::System.Data.DataColumn columnROMANEIO;
            private global::System.Data.DataColumn columnPRE_NOTA;
            private global::System.Data.DataColumn columnCAMBAM;
            private global::System.Data.DataColumn columnLOGIN;
            private global::System.Data.DataColumn columnBASE_ICMS_SUBSTITUTO;
            private global::System.Data.DataColumn columnVALOR_ICMS_SUBSTITUTO;
            private global::System.Data.DataColumn columnPRAZO_PRE_NOTA;
            private global::System.Data.DataColumn columnPERC_ICMS_FRETE;
            private global::System.Data.DataColumn columnVALOR_ICMS_FRETE;
            private global::System.Data.DataColumn columnNUMERO_FORMULARIO;
            private global::System.Data.DataColumn columnESCRITA_FISCAL;
            private global::System.Data.DataColumn columnOUTRAS_DESPESAS;
            private global::System.Data.DataColumn columnLOTE_CONTABIL;
            private global::System.Data.DataColumn columnREGISTRO_FRETE_ISENTO;
            private global::System.Data.DataColumn columnMOTORISTA;
            private global::System.Data.DataColumn columnPLACA;
            private global::System.Data.DataColumn columnTIPO_CONSUMIDOR;
            private global::System.Data.DataColumn columnRETEM_ISS;
            private global::System.Data.DataColumn columnFILIAL_LOTE;
            private global::System.Data.DataColumn columnMANIFESTO;
            private global::System.Data.DataColumn columnFILIAL_MANIFESTO;
            private global::System.Data.DataColumn columnCUPOM_FISCAL;
            private global::System.Data.DataColumn columnFILIAL_PEDIDO;
            private global::System.Data.DataColumn columnBOLETO_IMPRESSO;
            private global::System.Data.DataColumn columnDATA_SISTEMA;
            private global::System.Data.DataColumn columnFILIAL_CARGA;
            private global::System.Data.DataColumn columnTITULO_FRETE;
            private global::System.Data.DataColumn columnFORMA_PAGTO;
            private global::System.Data.DataColumn columnSUPERVISOR;
            private global::System.Data.DataColumn columnTITULO_PADRAO;
            private global::System.Data.DataColumn columnNOTA_PARCIAL;
            private global::System.Data.DataColumn columnUSUARIO_CANC;
            private global::System.Data.DataColumn columnOBS_SERVICO;
            private global::System.Data.DataColumn columnORDEM_COMPRA;
            private global::System.Data.DataColumn columnVENDEDOR_EXTERNO;
            private global::System.Data.DataColumn columnPERC_COMISSAO_EXTERNO_FAT;
            private global::System.Data.DataColumn columnPERC_COMISSAO_EXTERNO_LIQ;
            private global::System.Data.DataColumn columnVALOR_ICMS_DIFERIDO;
            private global::System.Data.DataColumn columnKM;
            private global::System.Data.DataColumn columnUSUARIO_DESCONTO;
            private global::System.Data.DataColumn columnVALOR_FRETE_DISCRIMINADO;
            private global::System.Data.DataColumn columnDATA_VISTO_EXPEDICAO;
            private global::System.Data.DataColumn columnLOGIN_VISTO;
            private global::System.Data.DataColumn columnCOMPRADOR;
            private global::System.Data.DataColumn columnTAXA_FINANCEIRA;
            private global::System.Data.DataColumn columnLIB_CREDITO;
            private global::System.Data.DataColumn columnLOGIN_CREDITO;
            private global::System.Data.DataColumn columnCOD_OBS_AUX;
            private global::System.Data.DataColumn columnIMPRIME_ENDERECO_ENTREGA;
            private global::System.Data.DataColumn columnREPLICAR_REGISTRO;
            private global::System.Data.DataColumn columnVALOR_SUFRAMA;
            private global::System.Data.DataColumn columnCPF_CNPJ_CONSUMIDOR;
            private global::System.Data.DataColumn columnLIB_COMERCIAL;
            private global::System.Data.DataColumn columnLOGIN_COMERCIAL;
            private global::System.Data.DataColumn columnINSCRICAO_CONSUMIDOR;
            private global::System.Data.DataColumn columnNF_COMPLEMENTAR;
            private global::System.Data.DataColumn columnTIPO_DESCRICAO;
            private global::System.Data.DataColumn columnTIPO_PESO;
            private global::System.Data.DataColumn columnLOG_CANCTO;
            private global::System.Data.DataColumn columnNUMERO_NSU;
            private global::System.Data.DataColumn columnDATA_NSU;
            private global::System.Data.DataColumn columnUF_CONSUMIDOR;
            private global::System.Data.DataColumn columnGERAR_ESCRITA_FISCAL;
            private global::System.Data.DataColumn columnVALOR_SISCOMEX;
            private global::System.Data.DataColumn columnVALOR_IPI_FRETE;
            private global::System.Data.DataColumn columnPERC_IPI_FRETE;
            private global::System.Data.DataColumn columnLOTE_CANCTO;
            private global::System.Data.DataColumn columnFILIAL_LOTE_CANCTO;
            private global::System.Data.DataColumn columnVALOR_RETIDO;
            private global::System.Data.DataColumn columnCFOP_ST;
            private global::System.Data.DataColumn columnCFOP_DESC_ST;
            private global::System.Data.DataColumn columnCFOP_STSEQ;
            private global::System.Data.DataColumn columnBASE_CALCULO_MANUAL;
            private global::System.Data.DataColumn columnPERC_ICMS_SIMPLES_NACIONAL;
            private global::System.Data.DataColumn columnTIPO_SOS;
            private global::System.Data.DataColumn columnCOD_ISSQN_MUNICIPIO;
            private global::System.Data.DataColumn columnCOD_ISSQN;
            private global::System.Data.DataColumn columnVALOR_SEGURO;
            private global::System.Data.DataColumn columnCHAVE_NFE;
            private global::System.Data.DataColumn columnRECIBO_NFE;
            private global::System.Data.DataColumn columnXML_NFE;
            private global::System.Data.DataColumn columnBASE_ICMS_ITEM;
            private global::System.Data.DataColumn columnBASE_IPI_ITEM;
            private global::System.Data.DataColumn columnVALOR_ICMS_ITEM;
            private global::System.Data.DataColumn columnVALOR_IPI_ITEM;
            private global::System.Data.DataColumn columnCODIGO_BARRAS_NFE;
            private global::System.Data.DataColumn columnNFE_AUTORIZADA;
            private global::System.Data.DataColumn columnNOME_CERTIFICADO_NFE;
            private global::System.Data.DataColumn columnPROTOCOLO_NFE;
            private global::System.Data.DataColumn columnXML_PROTOCOLO_NFE;
            private global::System.Data.DataColumn columnRETEM_ST;
            private global::System.Data.DataColumn columnDATA_HORA_IMPRESSAO;
            private global::System.Data.DataColumn columnMODELO;
            private global::System.Data.DataColumn columnCOMPLEMENTO_REF_NF;
            private global::System.Data.DataColumn columnNF_INUTILIZADA;
            private global::System.Data.DataColumn columnNF_INUTILIZADA_DATA;
            private global::System.Data.DataColumn columnLOG_OLD;
            private global::System.Data.DataColumn columnPERC_ICMS_EXIBIDO;
            private global::System.Data.DataColumn columnBASE_ICMS_EXIBIDO;
            private global::System.Data.DataColumn columnVALOR_ICMS_EXIBIDO;
            private global::System.Data.DataColumn columnBANCO;
            private global::System.Data.DataColumn columnXML_CANCELAMENTO;
            private global::System.Data.DataColumn columnDATA_RETORNO_CANCTO_NFE;
            private global::System.Data.DataColumn columnNUMERO_CONTROLE;
            private global::System.Data.DataColumn columnPROGRAMA_ORIGEM;
            private global::System.Data.DataColumn columnPERC_INSS;
            private global::System.Data.DataColumn columnVALOR_INSS;
            private global::System.Data.DataColumn columnTIPO_CALCULO_PESO;
            private global::System.Data.DataColumn columnLOTE_CONTROLE;
            private global::System.Data.DataColumn columnVALOR_DESC_SERVICO;
            private global::System.Data.DataColumn columnVALOR_DESC_PRODUTO;
            private global::System.Data.DataColumn columnVALOR_ITEM_SERVICO;
            private global::System.Data.DataColumn columnVALOR_ITEM_PRODUTO;
            private global::System.Data.DataColumn columnVALOR_BASE_FINANCEIRO;
            private global::System.Data.DataColumn columnLOTE_SINAL;
            private global::System.Data.DataColumn columnEMISSAO_SINAL;
            private global::System.Data.DataColumn columnPERC_RETENCAO;
            private global::System.Data.DataColumn columnOPTANTE_SIMPLES;
            private global::System.Data.DataColumn columnPERC_CREDITA_FRETE;
            private global::System.Data.DataColumn columnLOTE_NUMERO;
            private global::System.Data.DataColumn columnLOTE_RECIBO_ID;
            private global::System.Data.DataColumn columnLOTE_RECIBO_DATA;
            private global::System.Data.DataColumn columnLOTE_NFE_AUTORIZADO;
            private global::System.Data.DataColumn columnPERC_SUFRAMA;
            private global::System.Data.DataColumn columnCOMPLEMENTO_REF_SERIE;
            private global::System.Data.DataColumn columnNFE_DENEGADA;
            private global::System.Data.DataColumn columnMOEDA_FINANCEIRO;
            private global::System.Data.DataColumn columnENVIO_EMAIL;
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public COML_NOTADataTable() {
                this.TableName = "COML_NOTA";
                this.BeginInit();
                this.InitClass();
                this.EndInit();
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal COML_NOTADataTable(global::System.Data.DataTable table) {
                this.TableName = table.TableName;
                if ((table.CaseSensitive != table.DataSet.CaseSensitive)) {
                    this.CaseSensitive = table.CaseSensitive;
                }
                if ((table.Locale.ToString() != table.DataSet.Locale.ToString())) {
                    this.Locale = table.Locale;
                }
                if ((table.Namespace != table.DataSet.Namespace)) {
                    this.Namespace = table.Namespace;
                }
                this.Prefix = table.Prefix;
                this.MinimumCapacity = table.MinimumCapacity;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected COML_NOTADataTable(global::System.Runtime.Serialization.SerializationInfo info, global::System.Runtime.Serialization.StreamingContext context) : 
                    base(info, context) {
                this.InitVars();
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn EMPRESAColumn {
                get {
                    return this.columnEMPRESA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn FILIALColumn {
                get {
                    return this.columnFILIAL;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn NOTA_FISCALColumn {
                get {
                    return this.columnNOTA_FISCAL;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn SITUACAOColumn {
                get {
                    return this.columnSITUACAO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn DATA_CANCColumn {
                get {
                    return this.columnDATA_CANC;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn MOTIVO_CANCColumn {
                get {
                    return this.columnMOTIVO_CANC;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn EMISSAOColumn {
                get {
                    return this.columnEMISSAO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn NAT_OPERACAOColumn {
                get {
                    return this.columnNAT_OPERACAO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PEDIDOColumn {
                get {
                    return this.columnPEDIDO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn TIPO_NOTAColumn {
                get {
                    return this.columnTIPO_NOTA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn EMBARQUEColumn {
                get {
                    return this.columnEMBARQUE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn CARGAColumn {
                get {
                    return this.columnCARGA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn DOLAR_FATColumn {
                get {
                    return this.columnDOLAR_FAT;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn NFF_DEVOLUCAOColumn {
                get {
                    return this.columnNFF_DEVOLUCAO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PRAZOSColumn {
                get {
                    return this.columnPRAZOS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_VENDAColumn {
                get {
                    return this.columnVALOR_VENDA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn COBRANCAColumn {
                get {
                    return this.columnCOBRANCA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_NOTAColumn {
                get {
                    return this.columnVALOR_NOTA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn OBSColumn {
                get {
                    return this.columnOBS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn DESTINATARIOColumn {
                get {
                    return this.columnDESTINATARIO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn TRANSPColumn {
                get {
                    return this.columnTRANSP;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VIA_TRANSPORTEColumn {
                get {
                    return this.columnVIA_TRANSPORTE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn QTDE_ESPECIEColumn {
                get {
                    return this.columnQTDE_ESPECIE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ESPECIEColumn {
                get {
                    return this.columnESPECIE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PESO_LIQUIDOColumn {
                get {
                    return this.columnPESO_LIQUIDO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PESO_BRUTOColumn {
                get {
                    return this.columnPESO_BRUTO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn FRETEColumn {
                get {
                    return this.columnFRETE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ENTRADA_SAIDAColumn {
                get {
                    return this.columnENTRADA_SAIDA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn COD_OBSColumn {
                get {
                    return this.columnCOD_OBS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn SOSColumn {
                get {
                    return this.columnSOS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn DESCENDIOColumn {
                get {
                    return this.columnDESCENDIO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn QTDEColumn {
                get {
                    return this.columnQTDE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn BASE_ICMSColumn {
                get {
                    return this.columnBASE_ICMS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_ICMSColumn {
                get {
                    return this.columnVALOR_ICMS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn BASE_IPIColumn {
                get {
                    return this.columnBASE_IPI;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_IPIColumn {
                get {
                    return this.columnVALOR_IPI;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_PISColumn {
                get {
                    return this.columnVALOR_PIS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_COFINSColumn {
                get {
                    return this.columnVALOR_COFINS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_IRRFColumn {
                get {
                    return this.columnVALOR_IRRF;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_ISSColumn {
                get {
                    return this.columnVALOR_ISS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn SERIEColumn {
                get {
                    return this.columnSERIE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_FRETEColumn {
                get {
                    return this.columnVALOR_FRETE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ACRESCIMO_DESCONTOColumn {
                get {
                    return this.columnACRESCIMO_DESCONTO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn DESC_NAT_OPERACAOColumn {
                get {
                    return this.columnDESC_NAT_OPERACAO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn CFOP_SERVICOColumn {
                get {
                    return this.columnCFOP_SERVICO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn CFOP_DESC_SERVICOColumn {
                get {
                    return this.columnCFOP_DESC_SERVICO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PAGAMENTOColumn {
                get {
                    return this.columnPAGAMENTO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn IMPRESSAColumn {
                get {
                    return this.columnIMPRESSA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn BASE_ISSColumn {
                get {
                    return this.columnBASE_ISS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PERC_COMISSAOColumn {
                get {
                    return this.columnPERC_COMISSAO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn NAT_OPERACAOSEQColumn {
                get {
                    return this.columnNAT_OPERACAOSEQ;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn CFOP_SERVICOSEQColumn {
                get {
                    return this.columnCFOP_SERVICOSEQ;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VLR_SERVICOSColumn {
                get {
                    return this.columnVLR_SERVICOS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn CLIENTEColumn {
                get {
                    return this.columnCLIENTE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn DESTACA_ICMSColumn {
                get {
                    return this.columnDESTACA_ICMS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ACRESCIMOColumn {
                get {
                    return this.columnACRESCIMO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn DESCONTOColumn {
                get {
                    return this.columnDESCONTO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn NOTA_AVULSAColumn {
                get {
                    return this.columnNOTA_AVULSA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn DEDUZ_IRRFColumn {
                get {
                    return this.columnDEDUZ_IRRF;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn REPRESColumn {
                get {
                    return this.columnREPRES;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PERC_COMISSAO_2Column {
                get {
                    return this.columnPERC_COMISSAO_2;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PERC_ICMSColumn {
                get {
                    return this.columnPERC_ICMS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ENDERECO_ENTColumn {
                get {
                    return this.columnENDERECO_ENT;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn BAIRRO_ENTColumn {
                get {
                    return this.columnBAIRRO_ENT;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn CIDADE_ENTColumn {
                get {
                    return this.columnCIDADE_ENT;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn CEP_ENTColumn {
                get {
                    return this.columnCEP_ENT;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PERC_REDUCAO_BASE_ICMSColumn {
                get {
                    return this.columnPERC_REDUCAO_BASE_ICMS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PERC_DESCONTOColumn {
                get {
                    return this.columnPERC_DESCONTO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn MARCAColumn {
                get {
                    return this.columnMARCA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn NUMEROColumn {
                get {
                    return this.columnNUMERO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn DATA_SAIDAColumn {
                get {
                    return this.columnDATA_SAIDA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ROMANEIOColumn {
                get {
                    return this.columnROMANEIO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PRE_NOTAColumn {
                get {
                    return this.columnPRE_NOTA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn CAMBAMColumn {
                get {
                    return this.columnCAMBAM;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn LOGINColumn {
                get {
                    return this.columnLOGIN;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn BASE_ICMS_SUBSTITUTOColumn {
                get {
                    return this.columnBASE_ICMS_SUBSTITUTO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_ICMS_SUBSTITUTOColumn {
                get {
                    return this.columnVALOR_ICMS_SUBSTITUTO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PRAZO_PRE_NOTAColumn {
                get {
                    return this.columnPRAZO_PRE_NOTA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PERC_ICMS_FRETEColumn {
                get {
                    return this.columnPERC_ICMS_FRETE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_ICMS_FRETEColumn {
                get {
                    return this.columnVALOR_ICMS_FRETE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn NUMERO_FORMULARIOColumn {
                get {
                    return this.columnNUMERO_FORMULARIO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ESCRITA_FISCALColumn {
                get {
                    return this.columnESCRITA_FISCAL;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn OUTRAS_DESPESASColumn {
                get {
                    return this.columnOUTRAS_DESPESAS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn LOTE_CONTABILColumn {
                get {
                    return this.columnLOTE_CONTABIL;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn REGISTRO_FRETE_ISENTOColumn {
                get {
                    return this.columnREGISTRO_FRETE_ISENTO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn MOTORISTAColumn {
                get {
                    return this.columnMOTORISTA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PLACAColumn {
                get {
                    return this.columnPLACA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn TIPO_CONSUMIDORColumn {
                get {
                    return this.columnTIPO_CONSUMIDOR;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn RETEM_ISSColumn {
                get {
                    return this.columnRETEM_ISS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn FILIAL_LOTEColumn {
                get {
                    return this.columnFILIAL_LOTE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn MANIFESTOColumn {
                get {
                    return this.columnMANIFESTO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn FILIAL_MANIFESTOColumn {
                get {
                    return this.columnFILIAL_MANIFESTO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn CUPOM_FISCALColumn {
                get {
                    return this.columnCUPOM_FISCAL;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn FILIAL_PEDIDOColumn {
                get {
                    return this.columnFILIAL_PEDIDO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn BOLETO_IMPRESSOColumn {
                get {
                    return this.columnBOLETO_IMPRESSO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn DATA_SISTEMAColumn {
                get {
                    return this.columnDATA_SISTEMA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn FILIAL_CARGAColumn {
                get {
                    return this.columnFILIAL_CARGA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn TITULO_FRETEColumn {
                get {
                    return this.columnTITULO_FRETE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn FORMA_PAGTOColumn {
                get {
                    return this.columnFORMA_PAGTO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn SUPERVISORColumn {
                get {
                    return this.columnSUPERVISOR;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn TITULO_PADRAOColumn {
                get {
                    return this.columnTITULO_PADRAO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn NOTA_PARCIALColumn {
                get {
                    return this.columnNOTA_PARCIAL;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn USUARIO_CANCColumn {
                get {
                    return this.columnUSUARIO_CANC;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn OBS_SERVICOColumn {
                get {
                    return this.columnOBS_SERVICO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ORDEM_COMPRAColumn {
                get {
                    return this.columnORDEM_COMPRA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VENDEDOR_EXTERNOColumn {
                get {
                    return this.columnVENDEDOR_EXTERNO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PERC_COMISSAO_EXTERNO_FATColumn {
                get {
                    return this.columnPERC_COMISSAO_EXTERNO_FAT;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PERC_COMISSAO_EXTERNO_LIQColumn {
                get {
                    return this.columnPERC_COMISSAO_EXTERNO_LIQ;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_ICMS_DIFERIDOColumn {
                get {
                    return this.columnVALOR_ICMS_DIFERIDO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn KMColumn {
                get {
                    return this.columnKM;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn USUARIO_DESCONTOColumn {
                get {
                    return this.columnUSUARIO_DESCONTO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_FRETE_DISCRIMINADOColumn {
                get {
                    return this.columnVALOR_FRETE_DISCRIMINADO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn DATA_VISTO_EXPEDICAOColumn {
                get {
                    return this.columnDATA_VISTO_EXPEDICAO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn LOGIN_VISTOColumn {
                get {
                    return this.columnLOGIN_VISTO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn COMPRADORColumn {
                get {
                    return this.columnCOMPRADOR;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn TAXA_FINANCEIRAColumn {
                get {
                    return this.columnTAXA_FINANCEIRA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn LIB_CREDITOColumn {
                get {
                    return this.columnLIB_CREDITO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn LOGIN_CREDITOColumn {
                get {
                    return this.columnLOGIN_CREDITO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn COD_OBS_AUXColumn {
                get {
                    return this.columnCOD_OBS_AUX;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn IMPRIME_ENDERECO_ENTREGAColumn {
                get {
                    return this.columnIMPRIME_ENDERECO_ENTREGA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn REPLICAR_REGISTROColumn {
                get {
                    return this.columnREPLICAR_REGISTRO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_SUFRAMAColumn {
                get {
                    return this.columnVALOR_SUFRAMA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn CPF_CNPJ_CONSUMIDORColumn {
                get {
                    return this.columnCPF_CNPJ_CONSUMIDOR;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn LIB_COMERCIALColumn {
                get {
                    return this.columnLIB_COMERCIAL;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn LOGIN_COMERCIALColumn {
                get {
                    return this.columnLOGIN_COMERCIAL;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn INSCRICAO_CONSUMIDORColumn {
                get {
                    return this.columnINSCRICAO_CONSUMIDOR;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn NF_COMPLEMENTARColumn {
                get {
                    return this.columnNF_COMPLEMENTAR;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn TIPO_DESCRICAOColumn {
                get {
                    return this.columnTIPO_DESCRICAO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn TIPO_PESOColumn {
                get {
                    return this.columnTIPO_PESO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn LOG_CANCTOColumn {
                get {
                    return this.columnLOG_CANCTO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn NUMERO_NSUColumn {
                get {
                    return this.columnNUMERO_NSU;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn DATA_NSUColumn {
                get {
                    return this.columnDATA_NSU;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn UF_CONSUMIDORColumn {
                get {
                    return this.columnUF_CONSUMIDOR;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn GERAR_ESCRITA_FISCALColumn {
                get {
                    return this.columnGERAR_ESCRITA_FISCAL;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_SISCOMEXColumn {
                get {
                    return this.columnVALOR_SISCOMEX;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_IPI_FRETEColumn {
                get {
                    return this.columnVALOR_IPI_FRETE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PERC_IPI_FRETEColumn {
                get {
                    return this.columnPERC_IPI_FRETE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn LOTE_CANCTOColumn {
                get {
                    return this.columnLOTE_CANCTO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn FILIAL_LOTE_CANCTOColumn {
                get {
                    return this.columnFILIAL_LOTE_CANCTO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_RETIDOColumn {
                get {
                    return this.columnVALOR_RETIDO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn CFOP_STColumn {
                get {
                    return this.columnCFOP_ST;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn CFOP_DESC_STColumn {
                get {
                    return this.columnCFOP_DESC_ST;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn CFOP_STSEQColumn {
                get {
                    return this.columnCFOP_STSEQ;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn BASE_CALCULO_MANUALColumn {
                get {
                    return this.columnBASE_CALCULO_MANUAL;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PERC_ICMS_SIMPLES_NACIONALColumn {
                get {
                    return this.columnPERC_ICMS_SIMPLES_NACIONAL;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn TIPO_SOSColumn {
                get {
                    return this.columnTIPO_SOS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn COD_ISSQN_MUNICIPIOColumn {
                get {
                    return this.columnCOD_ISSQN_MUNICIPIO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn COD_ISSQNColumn {
                get {
                    return this.columnCOD_ISSQN;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_SEGUROColumn {
                get {
                    return this.columnVALOR_SEGURO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn CHAVE_NFEColumn {
                get {
                    return this.columnCHAVE_NFE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn RECIBO_NFEColumn {
                get {
                    return this.columnRECIBO_NFE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn XML_NFEColumn {
                get {
                    return this.columnXML_NFE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn BASE_ICMS_ITEMColumn {
                get {
                    return this.columnBASE_ICMS_ITEM;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn BASE_IPI_ITEMColumn {
                get {
                    return this.columnBASE_IPI_ITEM;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_ICMS_ITEMColumn {
                get {
                    return this.columnVALOR_ICMS_ITEM;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_IPI_ITEMColumn {
                get {
                    return this.columnVALOR_IPI_ITEM;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn CODIGO_BARRAS_NFEColumn {
                get {
                    return this.columnCODIGO_BARRAS_NFE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn NFE_AUTORIZADAColumn {
                get {
                    return this.columnNFE_AUTORIZADA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn NOME_CERTIFICADO_NFEColumn {
                get {
                    return this.columnNOME_CERTIFICADO_NFE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PROTOCOLO_NFEColumn {
                get {
                    return this.columnPROTOCOLO_NFE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn XML_PROTOCOLO_NFEColumn {
                get {
                    return this.columnXML_PROTOCOLO_NFE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn RETEM_STColumn {
                get {
                    return this.columnRETEM_ST;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn DATA_HORA_IMPRESSAOColumn {
                get {
                    return this.columnDATA_HORA_IMPRESSAO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn MODELOColumn {
                get {
                    return this.columnMODELO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn COMPLEMENTO_REF_NFColumn {
                get {
                    return this.columnCOMPLEMENTO_REF_NF;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn NF_INUTILIZADAColumn {
                get {
                    return this.columnNF_INUTILIZADA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn NF_INUTILIZADA_DATAColumn {
                get {
                    return this.columnNF_INUTILIZADA_DATA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn LOG_OLDColumn {
                get {
                    return this.columnLOG_OLD;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PERC_ICMS_EXIBIDOColumn {
                get {
                    return this.columnPERC_ICMS_EXIBIDO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn BASE_ICMS_EXIBIDOColumn {
                get {
                    return this.columnBASE_ICMS_EXIBIDO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_ICMS_EXIBIDOColumn {
                get {
                    return this.columnVALOR_ICMS_EXIBIDO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn BANCOColumn {
                get {
                    return this.columnBANCO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn XML_CANCELAMENTOColumn {
                get {
                    return this.columnXML_CANCELAMENTO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn DATA_RETORNO_CANCTO_NFEColumn {
                get {
                    return this.columnDATA_RETORNO_CANCTO_NFE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn NUMERO_CONTROLEColumn {
                get {
                    return this.columnNUMERO_CONTROLE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PROGRAMA_ORIGEMColumn {
                get {
                    return this.columnPROGRAMA_ORIGEM;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PERC_INSSColumn {
                get {
                    return this.columnPERC_INSS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_INSSColumn {
                get {
                    return this.columnVALOR_INSS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn TIPO_CALCULO_PESOColumn {
                get {
                    return this.columnTIPO_CALCULO_PESO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn LOTE_CONTROLEColumn {
                get {
                    return this.columnLOTE_CONTROLE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_DESC_SERVICOColumn {
                get {
                    return this.columnVALOR_DESC_SERVICO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_DESC_PRODUTOColumn {
                get {
                    return this.columnVALOR_DESC_PRODUTO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_ITEM_SERVICOColumn {
                get {
                    return this.columnVALOR_ITEM_SERVICO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_ITEM_PRODUTOColumn {
                get {
                    return this.columnVALOR_ITEM_PRODUTO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_BASE_FINANCEIROColumn {
                get {
                    return this.columnVALOR_BASE_FINANCEIRO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn LOTE_SINALColumn {
                get {
                    return this.columnLOTE_SINAL;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn EMISSAO_SINALColumn {
                get {
                    return this.columnEMISSAO_SINAL;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PERC_RETENCAOColumn {
                get {
                    return this.columnPERC_RETENCAO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn OPTANTE_SIMPLESColumn {
                get {
                    return this.columnOPTANTE_SIMPLES;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PERC_CREDITA_FRETEColumn {
                get {
                    return this.columnPERC_CREDITA_FRETE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn LOTE_NUMEROColumn {
                get {
                    return this.columnLOTE_NUMERO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn LOTE_RECIBO_IDColumn {
                get {
                    return this.columnLOTE_RECIBO_ID;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn LOTE_RECIBO_DATAColumn {
                get {
                    return this.columnLOTE_RECIBO_DATA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn LOTE_NFE_AUTORIZADOColumn {
                get {
                    return this.columnLOTE_NFE_AUTORIZADO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PERC_SUFRAMAColumn {
                get {
                    return this.columnPERC_SUFRAMA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn COMPLEMENTO_REF_SERIEColumn {
                get {
                    return this.columnCOMPLEMENTO_REF_SERIE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn NFE_DENEGADAColumn {
                get {
                    return this.columnNFE_DENEGADA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn MOEDA_FINANCEIROColumn {
                get {
                    return this.columnMOEDA_FINANCEIRO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ENVIO_EMAILColumn {
                get {
                    return this.columnENVIO_EMAIL;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.ComponentModel.Browsable(false)]
            public int Count {
                get {
                    return this.Rows.Count;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public COML_NOTARow this[int index] {
                get {
                    return ((COML_NOTARow)(this.Rows[index]));
                }
            }
            
            public event COML_NOTARowChangeEventHandler COML_NOTARowChanging;
            
            public event COML_NOTARowChangeEventHandler COML_NOTARowChanged;
            
            public event COML_NOTARowChangeEventHandler COML_NOTARowDeleting;
            
            public event COML_NOTARowChangeEventHandler COML_NOTARowDeleted;
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void AddCOML_NOTARow(COML_NOTARow row) {
                this.Rows.Add(row);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal void InitVars() {
                this.columnEMPRESA = base.Columns["EMPRESA"];
                this.columnFILIAL = base.Columns["FILIAL"];
                this.columnNOTA_FISCAL = base.Columns["NOTA_FISCAL"];
                this.columnSITUACAO = base.Columns["SITUACAO"];
                this.columnDATA_CANC = base.Columns["DATA_CANC"];
                this.columnMOTIVO_CANC = base.Columns["MOTIVO_CANC"];
                this.columnEMISSAO = base.Columns["EMISSAO"];
                this.columnNAT_OPERACAO = base.Columns["NAT_OPERACAO"];
                this.columnPEDIDO = base.Columns["PEDIDO"];
                this.columnTIPO_NOTA = base.Columns["TIPO_NOTA"];
                this.columnEMBARQUE = base.Columns["EMBARQUE"];
                this.columnCARGA = base.Columns["CARGA"];
                this.columnDOLAR_FAT = base.Columns["DOLAR_FAT"];
                this.columnNFF_DEVOLUCAO = base.Columns["NFF_DEVOLUCAO"];
                this.columnPRAZOS = base.Columns["PRAZOS"];
                this.columnVALOR_VENDA = base.Columns["VALOR_VENDA"];
                this.columnCOBRANCA = base.Columns["COBRANCA"];
                this.columnVALOR_NOTA = base.Columns["VALOR_NOTA"];
                this.columnOBS = base.Columns["OBS"];
                this.columnDESTINATARIO = base.Columns["DESTINATARIO"];
                this.columnTRANSP = base.Columns["TRANSP"];
                this.columnVIA_TRANSPORTE = base.Columns["VIA_TRANSPORTE"];
                this.columnQTDE_ESPECIE = base.Columns["QTDE_ESPECIE"];
                this.columnESPECIE = base.Columns["ESPECIE"];
                this.columnPESO_LIQUIDO = base.Columns["PESO_LIQUIDO"];
                this.columnPESO_BRUTO = base.Columns["PESO_BRUTO"];
                this.columnFRETE = base.Columns["FRETE"];
                this.columnENTRADA_SAIDA = base.Columns["ENTRADA_SAIDA"];
                this.columnCOD_OBS = base.Columns["COD_OBS"];
                this.columnSOS = base.Columns["SOS"];
                this.columnDESCENDIO = base.Columns["DESCENDIO"];
                this.columnQTDE = base.Columns["QTDE"];
                this.columnBASE_ICMS = base.Columns["BASE_ICMS"];
                this.columnVALOR_ICMS = base.Columns["VALOR_ICMS"];
                this.columnBASE_IPI = base.Columns["BASE_IPI"];
                this.columnVALOR_IPI = base.Columns["VALOR_IPI"];
                this.columnVALOR_PIS = base.Columns["VALOR_PIS"];
                this.columnVALOR_COFINS = base.Columns["VALOR_COFINS"];
                this.columnVALOR_IRRF = base.Columns["VALOR_IRRF"];
                this.columnVALOR_ISS = base.Columns["VALOR_ISS"];
                this.columnSERIE = base.Columns["SERIE"];
                this.columnVALOR_FRETE = base.Columns["VALOR_FRETE"];
                this.columnACRESCIMO_DESCONTO = base.Columns["ACRESCIMO_DESCONTO"];
                this.columnDESC_NAT_OPERACAO = base.Columns["DESC_NAT_OPERACAO"];
                this.columnCFOP_SERVICO = base.Columns["CFOP_SERVICO"];
                this.columnCFOP_DESC_SERVICO = base.Columns["CFOP_DESC_SERVICO"];
                this.columnPAGAMENTO = base.Columns["PAGAMENTO"];
                this.columnIMPRESSA = base.Columns["IMPRESSA"];
                this.columnBASE_ISS = base.Columns["BASE_ISS"];
                this.columnPERC_COMISSAO = base.Columns["PERC_COMISSAO"];
                this.columnNAT_OPERACAOSEQ = base.Columns["NAT_OPERACAOSEQ"];
                this.columnCFOP_SERVICOSEQ = base.Columns["CFOP_SERVICOSEQ"];
                this.columnVLR_SERVICOS = base.Columns["VLR_SERVICOS"];
                this.columnCLIENTE = base.Columns["CLIENTE"];
                this.columnDESTACA_ICMS = base.Columns["DESTACA_ICMS"];
                this.columnACRESCIMO = base.Columns["ACRESCIMO"];
                this.columnDESCONTO = base.Columns["DESCONTO"];
                this.columnNOTA_AVULSA = base.Columns["NOTA_AVULSA"];
                this.columnDEDUZ_IRRF = base.Columns["DEDUZ_IRRF"];
                this.columnREPRES = base.Columns["REPRES"];
                this.columnPERC_COMISSAO_2 = base.Columns["PERC_COMISSAO_2"];
                this.columnPERC_ICMS = base.Columns["PERC_ICMS"];
                this.columnENDERECO_ENT = base.Columns["ENDERECO_ENT"];
                this.columnBAIRRO_ENT = base.Columns["BAIRRO_ENT"];
                this.columnCIDADE_ENT = base.Columns["CIDADE_ENT"];
                this.columnCEP_ENT = base.Columns["CEP_ENT"];
                this.columnPERC_REDUCAO_BASE_ICMS = base.Columns["PERC_REDUCAO_BASE_ICMS"];
                this.columnPERC_DESCONTO = base.Columns["PERC_DESCONTO"];
                this.columnMARCA = base.Columns["MARCA"];
                this.columnNUMERO = base.Columns["NUMERO"];
                this.columnDATA_SAIDA = base.Columns["DATA_SAIDA"];
                this.columnROMANEIO = base.Columns["ROMANEIO"];
                this.columnPRE_NOTA = base.Columns["PRE_NOTA"];
                this.columnCAMBAM = base.Columns["CAMBAM"];
                this.columnLOGIN = base.Columns["LOGIN"];
                this.columnBASE_ICMS_SUBSTITUTO = base.Columns["BASE_ICMS_SUBSTITUTO"];
                this.columnVALOR_ICMS_SUBSTITUTO = base.Columns["VALOR_ICMS_SUBSTITUTO"];
                this.columnPRAZO_PRE_NOTA = base.Columns["PRAZO_PRE_NOTA"];
                this.columnPERC_ICMS_FRETE = base.Columns["PERC_ICMS_FRETE"];
                this.columnVALOR_ICMS_FRETE = base.Columns["VALOR_ICMS_FRETE"];
                this.columnNUMERO_FORMULARIO = base.Columns["NUMERO_FORMULARIO"];
                this.columnESCRITA_FISCAL = base.Columns["ESCRITA_FISCAL"];
                this.columnOUTRAS_DESPESAS = base.Columns["OUTRAS_DESPESAS"];
                this.columnLOTE_CONTABIL = base.Columns["LOTE_CONTABIL"];
                this.columnREGISTRO_FRETE_ISENTO = base.Columns["REGISTRO_FRETE_ISENTO"];
                this.columnMOTORISTA = base.Columns["MOTORISTA"];
                this.columnPLACA = base.Columns["PLACA"];
                this.columnTIPO_CONSUMIDOR = base.Columns["TIPO_CONSUMIDOR"];
                this.columnRETEM_ISS = base.Columns["RETEM_ISS"];
                this.columnFILIAL_LOTE = base.Columns["FILIAL_LOTE"];
                this.columnMANIFESTO = base.Columns["MANIFESTO"];
                this.columnFILIAL_MANIFESTO = base.Columns["FILIAL_MANIFESTO"];
                this.columnCUPOM_FISCAL = base.Columns["CUPOM_FISCAL"];
                this.columnFILIAL_PEDIDO = base.Columns["FILIAL_PEDIDO"];
                this.columnBOLETO_IMPRESSO = base.Columns["BOLETO_IMPRESSO"];
                this.columnDATA_SISTEMA = base.Columns["DATA_SISTEMA"];
                this.columnFILIAL_CARGA = base.Columns["FILIAL_CARGA"];
                this.columnTITULO_FRETE = base.Columns["TITULO_FRETE"];
                this.columnFORMA_PAGTO = base.Columns["FORMA_PAGTO"];
                this.columnSUPERVISOR = base.Columns["SUPERVISOR"];
                this.columnTITULO_PADRAO = base.Columns["TITULO_PADRAO"];
                this.columnNOTA_PARCIAL = base.Columns["NOTA_PARCIAL"];
                this.columnUSUARIO_CANC = base.Columns["USUARIO_CANC"];
                this.columnOBS_SERVICO = base.Columns["OBS_SERVICO"];
                this.columnORDEM_COMPRA = base.Columns["ORDEM_COMPRA"];
                this.columnVENDEDOR_EXTERNO = base.Columns["VENDEDOR_EXTERNO"];
                this.columnPERC_COMISSAO_EXTERNO_FAT = base.Columns["PERC_COMISSAO_EXTERNO_FAT"];
                this.columnPERC_COMISSAO_EXTERNO_LIQ = base.Columns["PERC_COMISSAO_EXTERNO_LIQ"];
                this.columnVALOR_ICMS_DIFERIDO = base.Columns["VALOR_ICMS_DIFERIDO"];
                this.columnKM = base.Columns["KM"];
                this.columnUSUARIO_DESCONTO = base.Columns["USUARIO_DESCONTO"];
                this.columnVALOR_FRETE_DISCRIMINADO = base.Columns["VALOR_FRETE_DISCRIMINADO"];
                this.columnDATA_VISTO_EXPEDICAO = base.Columns["DATA_VISTO_EXPEDICAO"];
                this.columnLOGIN_VISTO = base.Columns["LOGIN_VISTO"];
                this.columnCOMPRADOR = base.Columns["COMPRADOR"];
                this.columnTAXA_FINANCEIRA = base.Columns["TAXA_FINANCEIRA"];
                this.columnLIB_CREDITO = base.Columns["LIB_CREDITO"];
                this.columnLOGIN_CREDITO = base.Columns["LOGIN_CREDITO"];
                this.columnCOD_OBS_AUX = base.Columns["COD_OBS_AUX"];
                this.columnIMPRIME_ENDERECO_ENTREGA = base.Columns["IMPRIME_ENDERECO_ENTREGA"];
                this.columnREPLICAR_REGISTRO = base.Columns["REPLICAR_REGISTRO"];
                this.columnVALOR_SUFRAMA = base.Columns["VALOR_SUFRAMA"];
                this.columnCPF_CNPJ_CONSUMIDOR = base.Columns["CPF_CNPJ_CONSUMIDOR"];
                this.columnLIB_COMERCIAL = base.Columns["LIB_COMERCIAL"];
                this.columnLOGIN_COMERCIAL = base.Columns["LOGIN_COMERCIAL"];
                this.columnINSCRICAO_CONSUMIDOR = base.Columns["INSCRICAO_CONSUMIDOR"];
                this.columnNF_COMPLEMENTAR = base.Columns["NF_COMPLEMENTAR"];
                this.columnTIPO_DESCRICAO = base.Columns["TIPO_DESCRICAO"];
                this.columnTIPO_PESO = base.Columns["TIPO_PESO"];
                this.columnLOG_CANCTO = base.Columns["LOG_CANCTO"];
                this.columnNUMERO_NSU = base.Columns["NUMERO_NSU"];
                this.columnDATA_NSU = base.Columns["DATA_NSU"];
                this.columnUF_CONSUMIDOR = base.Columns["UF_CONSUMIDOR"];
                this.columnGERAR_ESCRITA_FISCAL = base.Columns["GERAR_ESCRITA_FISCAL"];
                this.columnVALOR_SISCOMEX = base.Columns["VALOR_SISCOMEX"];
                this.columnVALOR_IPI_FRETE = base.Columns["VALOR_IPI_FRETE"];
                this.columnPERC_IPI_FRETE = base.Columns["PERC_IPI_FRETE"];
                this.columnLOTE_CANCTO = base.Columns["LOTE_CANCTO"];
                this.columnFILIAL_LOTE_CANCTO = base.Columns["FILIAL_LOTE_CANCTO"];
                this.columnVALOR_RETIDO = base.Columns["VALOR_RETIDO"];
                this.columnCFOP_ST = base.Columns["CFOP_ST"];
                this.columnCFOP_DESC_ST = base.Columns["CFOP_DESC_ST"];
                this.columnCFOP_STSEQ = base.Columns["CFOP_STSEQ"];
                this.columnBASE_CALCULO_MANUAL = base.Columns["BASE_CALCULO_MANUAL"];
                this.columnPERC_ICMS_SIMPLES_NACIONAL = base.Columns["PERC_ICMS_SIMPLES_NACIONAL"];
                this.columnTIPO_SOS = base.Columns["TIPO_SOS"];
                this.columnCOD_ISSQN_MUNICIPIO = base.Columns["COD_ISSQN_MUNICIPIO"];
                this.columnCOD_ISSQN = base.Columns["COD_ISSQN"];
                this.columnVALOR_SEGURO = base.Columns["VALOR_SEGURO"];
                this.columnCHAVE_NFE = base.Columns["CHAVE_NFE"];
                this.columnRECIBO_NFE = base.Columns["RECIBO_NFE"];
                this.columnXML_NFE = base.Columns["XML_NFE"];
                this.columnBASE_ICMS_ITEM = base.Columns["BASE_ICMS_ITEM"];
                this.columnBASE_IPI_ITEM = base.Columns["BASE_IPI_ITEM"];
                this.columnVALOR_ICMS_ITEM = base.Columns["VALOR_ICMS_ITEM"];
                this.columnVALOR_IPI_ITEM = base.Columns["VALOR_IPI_ITEM"];
                this.columnCODIGO_BARRAS_NFE = base.Columns["CODIGO_BARRAS_NFE"];
                this.columnNFE_AUTORIZADA = base.Columns["NFE_AUTORIZADA"];
                this.columnNOME_CERTIFICADO_NFE = base.Columns["NOME_CERTIFICADO_NFE"];
                this.columnPROTOCOLO_NFE = base.Columns["PROTOCOLO_NFE"];
                this.columnXML_PROTOCOLO_NFE = base.Columns["XML_PROTOCOLO_NFE"];
                this.columnRETEM_ST = base.Columns["RETEM_ST"];
                this.columnDATA_HORA_IMPRESSAO = base.Columns["DATA_HORA_IMPRESSAO"];
                this.columnMODELO = base.Columns["MODELO"];
                this.columnCOMPLEMENTO_REF_NF = base.Columns["COMPLEMENTO_REF_NF"];
                this.columnNF_INUTILIZADA = base.Columns["NF_INUTILIZADA"];
                this.columnNF_INUTILIZADA_DATA = base.Columns["NF_INUTILIZADA_DATA"];
                this.columnLOG_OLD = base.Columns["LOG_OLD"];
                this.columnPERC_ICMS_EXIBIDO = base.Columns["PERC_ICMS_EXIBIDO"];
                this.columnBASE_ICMS_EXIBIDO = base.Columns["BASE_ICMS_EXIBIDO"];
                this.columnVALOR_ICMS_EXIBIDO = base.Columns["VALOR_ICMS_EXIBIDO"];
                this.columnBANCO = base.Columns["BANCO"];
                this.columnXML_CANCELAMENTO = base.Columns["XML_CANCELAMENTO"];
                this.columnDATA_RETORNO_CANCTO_NFE = base.Columns["DATA_RETORNO_CANCTO_NFE"];
                this.columnNUMERO_CONTROLE = base.Columns["NUMERO_CONTROLE"];
                this.columnPROGRAMA_ORIGEM = base.Columns["PROGRAMA_ORIGEM"];
                this.columnPERC_INSS = base.Columns["PERC_INSS"];
                this.columnVALOR_INSS = base.Columns["VALOR_INSS"];
                this.columnTIPO_CALCULO_PESO = base.Columns["TIPO_CALCULO_PESO"];
                this.columnLOTE_CONTROLE = base.Columns["LOTE_CONTROLE"];
                this.columnVALOR_DESC_SERVICO = base.Columns["VALOR_DESC_SERVICO"];
                this.columnVALOR_DESC_PRODUTO = base.Columns["VALOR_DESC_PRODUTO"];
                this.columnVALOR_ITEM_SERVICO = base.Columns["VALOR_ITEM_SERVICO"];
                this.columnVALOR_ITEM_PRODUTO = base.Columns["VALOR_ITEM_PRODUTO"];
                this.columnVALOR_BASE_FINANCEIRO = base.Columns["VALOR_BASE_FINANCEIRO"];
                this.columnLOTE_SINAL = base.Columns["LOTE_SINAL"];
                this.columnEMISSAO_SINAL = base.Columns["EMISSAO_SINAL"];
                this.columnPERC_RETENCAO = base.Columns["PERC_RETENCAO"];
                this.columnOPTANTE_SIMPLES = base.Columns["OPTANTE_SIMPLES"];
                this.columnPERC_CREDITA_FRETE = base.Columns["PERC_CREDITA_FRETE"];
                this.columnLOTE_NUMERO = base.Columns["LOTE_NUMERO"];
                this.columnLOTE_RECIBO_ID = base.Columns["LOTE_RECIBO_ID"];
                this.columnLOTE_RECIBO_DATA = base.Columns["LOTE_RECIBO_DATA"];
                this.columnLOTE_NFE_AUTORIZADO = base.Columns["LOTE_NFE_AUTORIZADO"];
                this.columnPERC_SUFRAMA = base.Columns["PERC_SUFRAMA"];
                this.columnCOMPLEMENTO_REF_SERIE = base.Columns["COMPLEMENTO_REF_SERIE"];
                this.columnNFE_DENEGADA = base.Columns["NFE_DENEGADA"];
                this.columnMOEDA_FINANCEIRO = base.Columns["MOEDA_FINANCEIRO"];
                this.columnENVIO_EMAIL = base.Columns["ENVIO_EMAIL"];
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            private void InitClass() {
                this.columnEMPRESA = new global::System.Data.DataColumn("EMPRESA", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnEMPRESA);
                this.columnFILIAL = new global::System.Data.DataColumn("FILIAL", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnFILIAL);
                this.columnNOTA_FISCAL = new global::System.Data.DataColumn("NOTA_FISCAL", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNOTA_FISCAL);
                this.columnSITUACAO = new global::System.Data.DataColumn("SITUACAO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSITUACAO);
                this.columnDATA_CANC = new global::System.Data.DataColumn("DATA_CANC", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDATA_CANC);
                this.columnMOTIVO_CANC = new global::System.Data.DataColumn("MOTIVO_CANC", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnMOTIVO_CANC);
                this.columnEMISSAO = new global::System.Data.DataColumn("EMISSAO", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnEMISSAO);
                this.columnNAT_OPERACAO = new global::System.Data.DataColumn("NAT_OPERACAO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNAT_OPERACAO);
                this.columnPEDIDO = new global::System.Data.DataColumn("PEDIDO", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPEDIDO);
                this.columnTIPO_NOTA = new global::System.Data.DataColumn("TIPO_NOTA", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnTIPO_NOTA);
                this.columnEMBARQUE = new global::System.Data.DataColumn("EMBARQUE", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnEMBARQUE);
                this.columnCARGA = new global::System.Data.DataColumn("CARGA", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCARGA);
                this.columnDOLAR_FAT = new global::System.Data.DataColumn("DOLAR_FAT", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDOLAR_FAT);
                this.columnNFF_DEVOLUCAO = new global::System.Data.DataColumn("NFF_DEVOLUCAO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNFF_DEVOLUCAO);
                this.columnPRAZOS = new global::System.Data.DataColumn("PRAZOS", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPRAZOS);
                this.columnVALOR_VENDA = new global::System.Data.DataColumn("VALOR_VENDA", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_VENDA);
                this.columnCOBRANCA = new global::System.Data.DataColumn("COBRANCA", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCOBRANCA);
                this.columnVALOR_NOTA = new global::System.Data.DataColumn("VALOR_NOTA", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_NOTA);
                this.columnOBS = new global::System.Data.DataColumn("OBS", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnOBS);
                this.columnDESTINATARIO = new global::System.Data.DataColumn("DESTINATARIO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDESTINATARIO);
                this.columnTRANSP = new global::System.Data.DataColumn("TRANSP", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnTRANSP);
                this.columnVIA_TRANSPORTE = new global::System.Data.DataColumn("VIA_TRANSPORTE", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVIA_TRANSPORTE);
                this.columnQTDE_ESPECIE = new global::System.Data.DataColumn("QTDE_ESPECIE", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnQTDE_ESPECIE);
                this.columnESPECIE = new global::System.Data.DataColumn("ESPECIE", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnESPECIE);
                this.columnPESO_LIQUIDO = new global::System.Data.DataColumn("PESO_LIQUIDO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPESO_LIQUIDO);
                this.columnPESO_BRUTO = new global::System.Data.DataColumn("PESO_BRUTO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPESO_BRUTO);
                this.columnFRETE = new global::System.Data.DataColumn("FRETE", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnFRETE);
                this.columnENTRADA_SAIDA = new global::System.Data.DataColumn("ENTRADA_SAIDA", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnENTRADA_SAIDA);
                this.columnCOD_OBS = new global::System.Data.DataColumn("COD_OBS", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCOD_OBS);
                this.columnSOS = new global::System.Data.DataColumn("SOS", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSOS);
                this.columnDESCENDIO = new global::System.Data.DataColumn("DESCENDIO", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDESCENDIO);
                this.columnQTDE = new global::System.Data.DataColumn("QTDE", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnQTDE);
                this.columnBASE_ICMS = new global::System.Data.DataColumn("BASE_ICMS", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBASE_ICMS);
                this.columnVALOR_ICMS = new global::System.Data.DataColumn("VALOR_ICMS", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_ICMS);
                this.columnBASE_IPI = new global::System.Data.DataColumn("BASE_IPI", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBASE_IPI);
                this.columnVALOR_IPI = new global::System.Data.DataColumn("VALOR_IPI", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_IPI);
                this.columnVALOR_PIS = new global::System.Data.DataColumn("VALOR_PIS", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_PIS);
                this.columnVALOR_COFINS = new global::System.Data.DataColumn("VALOR_COFINS", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_COFINS);
                this.columnVALOR_IRRF = new global::System.Data.DataColumn("VALOR_IRRF", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_IRRF);
                this.columnVALOR_ISS = new global::System.Data.DataColumn("VALOR_ISS", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_ISS);
                this.columnSERIE = new global::System.Data.DataColumn("SERIE", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSERIE);
                this.columnVALOR_FRETE = new global::System.Data.DataColumn("VALOR_FRETE", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_FRETE);
                this.columnACRESCIMO_DESCONTO = new global::System.Data.DataColumn("ACRESCIMO_DESCONTO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnACRESCIMO_DESCONTO);
                this.columnDESC_NAT_OPERACAO = new global::System.Data.DataColumn("DESC_NAT_OPERACAO", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDESC_NAT_OPERACAO);
                this.columnCFOP_SERVICO = new global::System.Data.DataColumn("CFOP_SERVICO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCFOP_SERVICO);
                this.columnCFOP_DESC_SERVICO = new global::System.Data.DataColumn("CFOP_DESC_SERVICO", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCFOP_DESC_SERVICO);
                this.columnPAGAMENTO = new global::System.Data.DataColumn("PAGAMENTO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPAGAMENTO);
                this.columnIMPRESSA = new global::System.Data.DataColumn("IMPRESSA", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnIMPRESSA);
                this.columnBASE_ISS = new global::System.Data.DataColumn("BASE_ISS", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBASE_ISS);
                this.columnPERC_COMISSAO = new global::System.Data.DataColumn("PERC_COMISSAO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPERC_COMISSAO);
                this.columnNAT_OPERACAOSEQ = new global::System.Data.DataColumn("NAT_OPERACAOSEQ", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNAT_OPERACAOSEQ);
                this.columnCFOP_SERVICOSEQ = new global::System.Data.DataColumn("CFOP_SERVICOSEQ", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCFOP_SERVICOSEQ);
                this.columnVLR_SERVICOS = new global::System.Data.DataColumn("VLR_SERVICOS", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVLR_SERVICOS);
                this.columnCLIENTE = new global::System.Data.DataColumn("CLIENTE", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCLIENTE);
                this.columnDESTACA_ICMS = new global::System.Data.DataColumn("DESTACA_ICMS", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDESTACA_ICMS);
                this.columnACRESCIMO = new global::System.Data.DataColumn("ACRESCIMO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnACRESCIMO);
                this.columnDESCONTO = new global::System.Data.DataColumn("DESCONTO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDESCONTO);
                this.columnNOTA_AVULSA = new global::System.Data.DataColumn("NOTA_AVULSA", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNOTA_AVULSA);
                this.columnDEDUZ_IRRF = new global::System.Data.DataColumn("DEDUZ_IRRF", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDEDUZ_IRRF);
                this.columnREPRES = new global::System.Data.DataColumn("REPRES", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnREPRES);
                this.columnPERC_COMISSAO_2 = new global::System.Data.DataColumn("PERC_COMISSAO_2", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPERC_COMISSAO_2);
                this.columnPERC_ICMS = new global::System.Data.DataColumn("PERC_ICMS", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPERC_ICMS);
                this.columnENDERECO_ENT = new global::System.Data.DataColumn("ENDERECO_ENT", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnENDERECO_ENT);
                this.columnBAIRRO_ENT = new global::System.Data.DataColumn("BAIRRO_ENT", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBAIRRO_ENT);
                this.columnCIDADE_ENT = new global::System.Data.DataColumn("CIDADE_ENT", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCIDADE_ENT);
                this.columnCEP_ENT = new global::System.Data.DataColumn("CEP_ENT", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCEP_ENT);
                this.columnPERC_REDUCAO_BASE_ICMS = new global::System.Data.DataColumn("PERC_REDUCAO_BASE_ICMS", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPERC_REDUCAO_BASE_ICMS);
                this.columnPERC_DESCONTO = new global::System.Data.DataColumn("PERC_DESCONTO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPERC_DESCONTO);
                this.columnMARCA = new global::System.Data.DataColumn("MARCA", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnMARCA);
                this.columnNUMERO = new global::System.Data.DataColumn("NUMERO", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNUMERO);
                this.columnDATA_SAIDA = new global::System.Data.DataColumn("DATA_SAIDA", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDATA_SAIDA);
                this.columnROMANEIO = new global::System.Data.DataColumn("ROMANEIO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnROMANEIO);
                this.columnPRE_NOTA = new global::System.Data.DataColumn("PRE_NOTA", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPRE_NOTA);
                this.columnCAMBAM = new global::System.Data.DataColumn("CAMBAM", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCAMBAM);
                this.columnLOGIN = new global::System.Data.DataColumn("LOGIN", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnLOGIN);
                this.columnBASE_ICMS_SUBSTITUTO = new global::System.Data.DataColumn("BASE_ICMS_SUBSTITUTO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBASE_ICMS_SUBSTITUTO);
                this.columnVALOR_ICMS_SUBSTITUTO = new global::System.Data.DataColumn("VALOR_ICMS_SUBSTITUTO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_ICMS_SUBSTITUTO);
                this.columnPRAZO_PRE_NOTA = new global::System.Data.DataColumn("PRAZO_PRE_NOTA", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPRAZO_PRE_NOTA);
                this.columnPERC_ICMS_FRETE = new global::System.Data.DataColumn("PERC_ICMS_FRETE", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPERC_ICMS_FRETE);
                this.columnVALOR_ICMS_FRETE = new global::System.Data.DataColumn("VALOR_ICMS_FRETE", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_ICMS_FRETE);
                this.columnNUMERO_FORMULARIO = new global::System.Data.DataColumn("NUMERO_FORMULARIO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNUMERO_FORMULARIO);
                this.columnESCRITA_FISCAL = new global::System.Data.DataColumn("ESCRITA_FISCAL", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnESCRITA_FISCAL);
                this.columnOUTRAS_DESPESAS = new global::System.Data.DataColumn("OUTRAS_DESPESAS", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnOUTRAS_DESPESAS);
                this.columnLOTE_CONTABIL = new global::System.Data.DataColumn("LOTE_CONTABIL", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnLOTE_CONTABIL);
                this.columnREGISTRO_FRETE_ISENTO = new global::System.Data.DataColumn("REGISTRO_FRETE_ISENTO", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnREGISTRO_FRETE_ISENTO);
                this.columnMOTORISTA = new global::System.Data.DataColumn("MOTORISTA", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnMOTORISTA);
                this.columnPLACA = new global::System.Data.DataColumn("PLACA", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPLACA);
                this.columnTIPO_CONSUMIDOR = new global::System.Data.DataColumn("TIPO_CONSUMIDOR", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnTIPO_CONSUMIDOR);
                this.columnRETEM_ISS = new global::System.Data.DataColumn("RETEM_ISS", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnRETEM_ISS);
                this.columnFILIAL_LOTE = new global::System.Data.DataColumn("FILIAL_LOTE", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnFILIAL_LOTE);
                this.columnMANIFESTO = new global::System.Data.DataColumn("MANIFESTO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnMANIFESTO);
                this.columnFILIAL_MANIFESTO = new global::System.Data.DataColumn("FILIAL_MANIFESTO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnFILIAL_MANIFESTO);
                this.columnCUPOM_FISCAL = new global::System.Data.DataColumn("CUPOM_FISCAL", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCUPOM_FISCAL);
                this.columnFILIAL_PEDIDO = new global::System.Data.DataColumn("FILIAL_PEDIDO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnFILIAL_PEDIDO);
                this.columnBOLETO_IMPRESSO = new global::System.Data.DataColumn("BOLETO_IMPRESSO", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBOLETO_IMPRESSO);
                this.columnDATA_SISTEMA = new global::System.Data.DataColumn("DATA_SISTEMA", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDATA_SISTEMA);
                this.columnFILIAL_CARGA = new global::System.Data.DataColumn("FILIAL_CARGA", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnFILIAL_CARGA);
                this.columnTITULO_FRETE = new global::System.Data.DataColumn("TITULO_FRETE", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnTITULO_FRETE);
                this.columnFORMA_PAGTO = new global::System.Data.DataColumn("FORMA_PAGTO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnFORMA_PAGTO);
                this.columnSUPERVISOR = new global::System.Data.DataColumn("SUPERVISOR", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSUPERVISOR);
                this.columnTITULO_PADRAO = new global::System.Data.DataColumn("TITULO_PADRAO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnTITULO_PADRAO);
                this.columnNOTA_PARCIAL = new global::System.Data.DataColumn("NOTA_PARCIAL", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNOTA_PARCIAL);
                this.columnUSUARIO_CANC = new global::System.Data.DataColumn("USUARIO_CANC", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnUSUARIO_CANC);
                this.columnOBS_SERVICO = new global::System.Data.DataColumn("OBS_SERVICO", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnOBS_SERVICO);
                this.columnORDEM_COMPRA = new global::System.Data.DataColumn("ORDEM_COMPRA", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnORDEM_COMPRA);
                this.columnVENDEDOR_EXTERNO = new global::System.Data.DataColumn("VENDEDOR_EXTERNO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVENDEDOR_EXTERNO);
                this.columnPERC_COMISSAO_EXTERNO_FAT = new global::System.Data.DataColumn("PERC_COMISSAO_EXTERNO_FAT", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPERC_COMISSAO_EXTERNO_FAT);
                this.columnPERC_COMISSAO_EXTERNO_LIQ = new global::System.Data.DataColumn("PERC_COMISSAO_EXTERNO_LIQ", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPERC_COMISSAO_EXTERNO_LIQ);
                this.columnVALOR_ICMS_DIFERIDO = new global::System.Data.DataColumn("VALOR_ICMS_DIFERIDO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_ICMS_DIFERIDO);
                this.columnKM = new global::System.Data.DataColumn("KM", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnKM);
                this.columnUSUARIO_DESCONTO = new global::System.Data.DataColumn("USUARIO_DESCONTO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnUSUARIO_DESCONTO);
                this.columnVALOR_FRETE_DISCRIMINADO = new global::System.Data.DataColumn("VALOR_FRETE_DISCRIMINADO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_FRETE_DISCRIMINADO);
                this.columnDATA_VISTO_EXPEDICAO = new global::System.Data.DataColumn("DATA_VISTO_EXPEDICAO", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDATA_VISTO_EXPEDICAO);
                this.columnLOGIN_VISTO = new global::System.Data.DataColumn("LOGIN_VISTO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnLOGIN_VISTO);
                this.columnCOMPRADOR = new global::System.Data.DataColumn("COMPRADOR", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCOMPRADOR);
                this.columnTAXA_FINANCEIRA = new global::System.Data.DataColumn("TAXA_FINANCEIRA", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnTAXA_FINANCEIRA);
                this.columnLIB_CREDITO = new global::System.Data.DataColumn("LIB_CREDITO", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnLIB_CREDITO);
                this.columnLOGIN_CREDITO = new global::System.Data.DataColumn("LOGIN_CREDITO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnLOGIN_CREDITO);
                this.columnCOD_OBS_AUX = new global::System.Data.DataColumn("COD_OBS_AUX", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCOD_OBS_AUX);
                this.columnIMPRIME_ENDERECO_ENTREGA = new global::System.Data.DataColumn("IMPRIME_ENDERECO_ENTREGA", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnIMPRIME_ENDERECO_ENTREGA);
                this.columnREPLICAR_REGISTRO = new global::System.Data.DataColumn("REPLICAR_REGISTRO", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnREPLICAR_REGISTRO);
                this.columnVALOR_SUFRAMA = new global::System.Data.DataColumn("VALOR_SUFRAMA", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_SUFRAMA);
                this.columnCPF_CNPJ_CONSUMIDOR = new global::System.Data.DataColumn("CPF_CNPJ_CONSUMIDOR", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCPF_CNPJ_CONSUMIDOR);
                this.columnLIB_COMERCIAL = new global::System.Data.DataColumn("LIB_COMERCIAL", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnLIB_COMERCIAL);
                this.columnLOGIN_COMERCIAL = new global::System.Data.DataColumn("LOGIN_COMERCIAL", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnLOGIN_COMERCIAL);
                this.columnINSCRICAO_CONSUMIDOR = new global::System.Data.DataColumn("INSCRICAO_CONSUMIDOR", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnINSCRICAO_CONSUMIDOR);
                this.columnNF_COMPLEMENTAR = new global::System.Data.DataColumn("NF_COMPLEMENTAR", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNF_COMPLEMENTAR);
                this.columnTIPO_DESCRICAO = new global::System.Data.DataColumn("TIPO_DESCRICAO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnTIPO_DESCRICAO);
                this.columnTIPO_PESO = new global::System.Data.DataColumn("TIPO_PESO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnTIPO_PESO);
                this.columnLOG_CANCTO = new global::System.Data.DataColumn("LOG_CANCTO", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnLOG_CANCTO);
                this.columnNUMERO_NSU = new global::System.Data.DataColumn("NUMERO_NSU", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNUMERO_NSU);
                this.columnDATA_NSU = new global::System.Data.DataColumn("DATA_NSU", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDATA_NSU);
                this.columnUF_CONSUMIDOR = new global::System.Data.DataColumn("UF_CONSUMIDOR", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnUF_CONSUMIDOR);
                this.columnGERAR_ESCRITA_FISCAL = new global::System.Data.DataColumn("GERAR_ESCRITA_FISCAL", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnGERAR_ESCRITA_FISCAL);
                this.columnVALOR_SISCOMEX = new global::System.Data.DataColumn("VALOR_SISCOMEX", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_SISCOMEX);
                this.columnVALOR_IPI_FRETE = new global::System.Data.DataColumn("VALOR_IPI_FRETE", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_IPI_FRETE);
                this.columnPERC_IPI_FRETE = new global::System.Data.DataColumn("PERC_IPI_FRETE", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPERC_IPI_FRETE);
                this.columnLOTE_CANCTO = new global::System.Data.DataColumn("LOTE_CANCTO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnLOTE_CANCTO);
                this.columnFILIAL_LOTE_CANCTO = new global::System.Data.DataColumn("FILIAL_LOTE_CANCTO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnFILIAL_LOTE_CANCTO);
                this.columnVALOR_RETIDO = new global::System.Data.DataColumn("VALOR_RETIDO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_RETIDO);
                this.columnCFOP_ST = new global::System.Data.DataColumn("CFOP_ST", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCFOP_ST);
                this.columnCFOP_DESC_ST = new global::System.Data.DataColumn("CFOP_DESC_ST", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCFOP_DESC_ST);
                this.columnCFOP_STSEQ = new global::System.Data.DataColumn("CFOP_STSEQ", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCFOP_STSEQ);
                this.columnBASE_CALCULO_MANUAL = new global::System.Data.DataColumn("BASE_CALCULO_MANUAL", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBASE_CALCULO_MANUAL);
                this.columnPERC_ICMS_SIMPLES_NACIONAL = new global::System.Data.DataColumn("PERC_ICMS_SIMPLES_NACIONAL", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPERC_ICMS_SIMPLES_NACIONAL);
                this.columnTIPO_SOS = new global::System.Data.DataColumn("TIPO_SOS", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnTIPO_SOS);
                this.columnCOD_ISSQN_MUNICIPIO = new global::System.Data.DataColumn("COD_ISSQN_MUNICIPIO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCOD_ISSQN_MUNICIPIO);
                this.columnCOD_ISSQN = new global::System.Data.DataColumn("COD_ISSQN", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCOD_ISSQN);
                this.columnVALOR_SEGURO = new global::System.Data.DataColumn("VALOR_SEGURO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_SEGURO);
                this.columnCHAVE_NFE = new global::System.Data.DataColumn("CHAVE_NFE", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCHAVE_NFE);
                this.columnRECIBO_NFE = new global::System.Data.DataColumn("RECIBO_NFE", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnRECIBO_NFE);
                this.columnXML_NFE = new global::System.Data.DataColumn("XML_NFE", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnXML_NFE);
                this.columnBASE_ICMS_ITEM = new global::System.Data.DataColumn("BASE_ICMS_ITEM", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBASE_ICMS_ITEM);
                this.columnBASE_IPI_ITEM = new global::System.Data.DataColumn("BASE_IPI_ITEM", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBASE_IPI_ITEM);
                this.columnVALOR_ICMS_ITEM = new global::System.Data.DataColumn("VALOR_ICMS_ITEM", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_ICMS_ITEM);
                this.columnVALOR_IPI_ITEM = new global::System.Data.DataColumn("VALOR_IPI_ITEM", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_IPI_ITEM);
                this.columnCODIGO_BARRAS_NFE = new global::System.Data.DataColumn("CODIGO_BARRAS_NFE", typeof(byte[]), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCODIGO_BARRAS_NFE);
                this.columnNFE_AUTORIZADA = new global::System.Data.DataColumn("NFE_AUTORIZADA", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNFE_AUTORIZADA);
                this.columnNOME_CERTIFICADO_NFE = new global::System.Data.DataColumn("NOME_CERTIFICADO_NFE", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNOME_CERTIFICADO_NFE);
                this.columnPROTOCOLO_NFE = new global::System.Data.DataColumn("PROTOCOLO_NFE", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPROTOCOLO_NFE);
                this.columnXML_PROTOCOLO_NFE = new global::System.Data.DataColumn("XML_PROTOCOLO_NFE", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnXML_PROTOCOLO_NFE);
                this.columnRETEM_ST = new global::System.Data.DataColumn("RETEM_ST", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnRETEM_ST);
                this.columnDATA_HORA_IMPRESSAO = new global::System.Data.DataColumn("DATA_HORA_IMPRESSAO", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDATA_HORA_IMPRESSAO);
                this.columnMODELO = new global::System.Data.DataColumn("MODELO", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnMODELO);
                this.columnCOMPLEMENTO_REF_NF = new global::System.Data.DataColumn("COMPLEMENTO_REF_NF", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCOMPLEMENTO_REF_NF);
                this.columnNF_INUTILIZADA = new global::System.Data.DataColumn("NF_INUTILIZADA", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNF_INUTILIZADA);
                this.columnNF_INUTILIZADA_DATA = new global::System.Data.DataColumn("NF_INUTILIZADA_DATA", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNF_INUTILIZADA_DATA);
                this.columnLOG_OLD = new global::System.Data.DataColumn("LOG_OLD", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnLOG_OLD);
                this.columnPERC_ICMS_EXIBIDO = new global::System.Data.DataColumn("PERC_ICMS_EXIBIDO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPERC_ICMS_EXIBIDO);
                this.columnBASE_ICMS_EXIBIDO = new global::System.Data.DataColumn("BASE_ICMS_EXIBIDO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBASE_ICMS_EXIBIDO);
                this.columnVALOR_ICMS_EXIBIDO = new global::System.Data.DataColumn("VALOR_ICMS_EXIBIDO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_ICMS_EXIBIDO);
                this.columnBANCO = new global::System.Data.DataColumn("BANCO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBANCO);
                this.columnXML_CANCELAMENTO = new global::System.Data.DataColumn("XML_CANCELAMENTO", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnXML_CANCELAMENTO);
                this.columnDATA_RETORNO_CANCTO_NFE = new global::System.Data.DataColumn("DATA_RETORNO_CANCTO_NFE", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDATA_RETORNO_CANCTO_NFE);
                this.columnNUMERO_CONTROLE = new global::System.Data.DataColumn("NUMERO_CONTROLE", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNUMERO_CONTROLE);
                this.columnPROGRAMA_ORIGEM = new global::System.Data.DataColumn("PROGRAMA_ORIGEM", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPROGRAMA_ORIGEM);
                this.columnPERC_INSS = new global::System.Data.DataColumn("PERC_INSS", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPERC_INSS);
                this.columnVALOR_INSS = new global::System.Data.DataColumn("VALOR_INSS", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_INSS);
                this.columnTIPO_CALCULO_PESO = new global::System.Data.DataColumn("TIPO_CALCULO_PESO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnTIPO_CALCULO_PESO);
                this.columnLOTE_CONTROLE = new global::System.Data.DataColumn("LOTE_CONTROLE", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnLOTE_CONTROLE);
                this.columnVALOR_DESC_SERVICO = new global::System.Data.DataColumn("VALOR_DESC_SERVICO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_DESC_SERVICO);
                this.columnVALOR_DESC_PRODUTO = new global::System.Data.DataColumn("VALOR_DESC_PRODUTO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_DESC_PRODUTO);
                this.columnVALOR_ITEM_SERVICO = new global::System.Data.DataColumn("VALOR_ITEM_SERVICO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_ITEM_SERVICO);
                this.columnVALOR_ITEM_PRODUTO = new global::System.Data.DataColumn("VALOR_ITEM_PRODUTO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_ITEM_PRODUTO);
                this.columnVALOR_BASE_FINANCEIRO = new global::System.Data.DataColumn("VALOR_BASE_FINANCEIRO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnVALOR_BASE_FINANCEIRO);
                this.columnLOTE_SINAL = new global::System.Data.DataColumn("LOTE_SINAL", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnLOTE_SINAL);
                this.columnEMISSAO_SINAL = new global::System.Data.DataColumn("EMISSAO_SINAL", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnEMISSAO_SINAL);
                this.columnPERC_RETENCAO = new global::System.Data.DataColumn("PERC_RETENCAO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPERC_RETENCAO);
                this.columnOPTANTE_SIMPLES = new global::System.Data.DataColumn("OPTANTE_SIMPLES", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnOPTANTE_SIMPLES);
                this.columnPERC_CREDITA_FRETE = new global::System.Data.DataColumn("PERC_CREDITA_FRETE", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPERC_CREDITA_FRETE);
                this.columnLOTE_NUMERO = new global::System.Data.DataColumn("LOTE_NUMERO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnLOTE_NUMERO);
                this.columnLOTE_RECIBO_ID = new global::System.Data.DataColumn("LOTE_RECIBO_ID", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnLOTE_RECIBO_ID);
                this.columnLOTE_RECIBO_DATA = new global::System.Data.DataColumn("LOTE_RECIBO_DATA", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnLOTE_RECIBO_DATA);
                this.columnLOTE_NFE_AUTORIZADO = new global::System.Data.DataColumn("LOTE_NFE_AUTORIZADO", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnLOTE_NFE_AUTORIZADO);
                this.columnPERC_SUFRAMA = new global::System.Data.DataColumn("PERC_SUFRAMA", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPERC_SUFRAMA);
                this.columnCOMPLEMENTO_REF_SERIE = new global::System.Data.DataColumn("COMPLEMENTO_REF_SERIE", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCOMPLEMENTO_REF_SERIE);
                this.columnNFE_DENEGADA = new global::System.Data.DataColumn("NFE_DENEGADA", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNFE_DENEGADA);
                this.columnMOEDA_FINANCEIRO = new global::System.Data.DataColumn("MOEDA_FINANCEIRO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnMOEDA_FINANCEIRO);
                this.columnENVIO_EMAIL = new global::System.Data.DataColumn("ENVIO_EMAIL", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnENVIO_EMAIL);
                this.Constraints.Add(new global::System.Data.UniqueConstraint("COML_NOTA_PK", new global::System.Data.DataColumn[] {
                                this.columnEMPRESA,
                                this.columnFILIAL,
                                this.columnNOTA_FISCAL,
                                this.columnSERIE}, true));
                this.columnEMPRESA.AllowDBNull = false;
                this.columnFILIAL.AllowDBNull = false;
                this.columnNOTA_FISCAL.AllowDBNull = false;
                this.columnSITUACAO.AllowDBNull = false;
                this.columnEMISSAO.AllowDBNull = false;
                this.columnTIPO_NOTA.AllowDBNull = false;
                this.columnPRAZOS.AllowDBNull = false;
                this.columnVALOR_VENDA.AllowDBNull = false;
                this.columnCOBRANCA.AllowDBNull = false;
                this.columnVALOR_NOTA.AllowDBNull = false;
                this.columnVIA_TRANSPORTE.AllowDBNull = false;
                this.columnFRETE.AllowDBNull = false;
                this.columnENTRADA_SAIDA.AllowDBNull = false;
                this.columnDESCENDIO.AllowDBNull = false;
                this.columnQTDE.AllowDBNull = false;
                this.columnBASE_ICMS.AllowDBNull = false;
                this.columnVALOR_ICMS.AllowDBNull = false;
                this.columnBASE_IPI.AllowDBNull = false;
                this.columnVALOR_IPI.AllowDBNull = false;
                this.columnVALOR_PIS.AllowDBNull = false;
                this.columnVALOR_COFINS.AllowDBNull = false;
                this.columnVALOR_IRRF.AllowDBNull = false;
                this.columnVALOR_ISS.AllowDBNull = false;
                this.columnSERIE.AllowDBNull = false;
                this.columnVALOR_FRETE.AllowDBNull = false;
                this.columnACRESCIMO_DESCONTO.AllowDBNull = false;
                this.columnIMPRESSA.AllowDBNull = false;
                this.columnBASE_ISS.AllowDBNull = false;
                this.columnPERC_COMISSAO.AllowDBNull = false;
                this.columnCLIENTE.AllowDBNull = false;
                this.columnACRESCIMO.AllowDBNull = false;
                this.columnDESCONTO.AllowDBNull = false;
                this.columnDEDUZ_IRRF.AllowDBNull = false;
                this.columnPERC_COMISSAO_2.AllowDBNull = false;
                this.columnPERC_ICMS.AllowDBNull = false;
                this.columnENDERECO_ENT.AllowDBNull = false;
                this.columnBAIRRO_ENT.AllowDBNull = false;
                this.columnCIDADE_ENT.AllowDBNull = false;
                this.columnCEP_ENT.AllowDBNull = false;
                this.columnPERC_REDUCAO_BASE_ICMS.AllowDBNull = false;
                this.columnLOGIN.AllowDBNull = false;
                this.columnBASE_ICMS_SUBSTITUTO.AllowDBNull = false;
                this.columnVALOR_ICMS_SUBSTITUTO.AllowDBNull = false;
                this.columnPERC_ICMS_FRETE.AllowDBNull = false;
                this.columnVALOR_ICMS_FRETE.AllowDBNull = false;
                this.columnOUTRAS_DESPESAS.AllowDBNull = false;
                this.columnTIPO_CONSUMIDOR.AllowDBNull = false;
                this.columnRETEM_ISS.AllowDBNull = false;
                this.columnBOLETO_IMPRESSO.AllowDBNull = false;
                this.columnDATA_SISTEMA.AllowDBNull = false;
                this.columnPERC_COMISSAO_EXTERNO_FAT.AllowDBNull = false;
                this.columnPERC_COMISSAO_EXTERNO_LIQ.AllowDBNull = false;
                this.columnVALOR_ICMS_DIFERIDO.AllowDBNull = false;
                this.columnGERAR_ESCRITA_FISCAL.AllowDBNull = false;
                this.columnBASE_CALCULO_MANUAL.AllowDBNull = false;
                this.columnPERC_ICMS_SIMPLES_NACIONAL.AllowDBNull = false;
                this.columnNFE_AUTORIZADA.AllowDBNull = false;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public COML_NOTARow NewCOML_NOTARow() {
                return ((COML_NOTARow)(this.NewRow()));
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
                return new COML_NOTARow(builder);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Type GetRowType() {
                return typeof(COML_NOTARow);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanged(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanged(e);
                if ((this.COML_NOTARowChanged != null)) {
                    this.COML_NOTARowChanged(this, new COML_NOTARowChangeEvent(((COML_NOTARow)(e.Row)), e.Action));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanging(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanging(e);
                if ((this.COML_NOTARowChanging != null)) {
                    this.COML_NOTARowChanging(this, new COML_NOTARowChangeEvent(((COML_NOTARow)(e.Row)), e.Action));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleted(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleted(e);
                if ((this.COML_NOTARowDeleted != null)) {
                    this.COML_NOTARowDeleted(this, new COML_NOTARowChangeEvent(((COML_NOTARow)(e.Row)), e.Action));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleting(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleting(e);
                if ((this.COML_NOTARowDeleting != null)) {
                    this.COML_NOTARowDeleting(this, new COML_NOTARowChangeEvent(((COML_NOTARow)(e.Row)), e.Action));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void RemoveCOML_NOTARow(COML_NOTARow row) {
                this.Rows.Remove(row);
            }
            
            /// <summary>
            /// The XML schema of the table: any content of the DataSet's schema, which is added to
            /// the set once, under its namespace.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public static global::System.Xml.Schema.XmlSchemaComplexType GetTypedTableSchema(global::System.Xml.Schema.XmlSchemaSet xs) {
                global::System.Xml.Schema.XmlSchemaComplexType type = new global::System.Xml.Schema.XmlSchemaComplexType();
                global::System.Xml.Schema.XmlSchemaSequence sequence = new global::System.Xml.Schema.XmlSchemaSequence();
                DataSet1 ds = new DataSet1();
                global::System.Xml.Schema.XmlSchemaAny any1 = new global::System.Xml.Schema.XmlSchemaAny();
                any1.Namespace = "http://www.w3.org/2001/XMLSchema";
                any1.MinOccurs = new decimal(0);
                any1.MaxOccurs = decimal.MaxValue;
                any1.ProcessContents = global::System.Xml.Schema.XmlSchemaContentProcessing.Lax;
                sequence.Items.Add(any1);
                global::System.Xml.Schema.XmlSchemaAny any2 = new global::System.Xml.Schema.XmlSchemaAny();
                any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1";
                any2.MinOccurs = new decimal(1);
                any2.ProcessContents = global::System.Xml.Schema.XmlSchemaContentProcessing.Lax;
                sequence.Items.Add(any2);
                global::System.Xml.Schema.XmlSchemaAttribute attribute1 = new global::System.Xml.Schema.XmlSchemaAttribute();
                attribute1.Name = "namespace";
                attribute1.FixedValue = ds.Namespace;
                type.Attributes.Add(attribute1);
                global::System.Xml.Schema.XmlSchemaAttribute attribute2 = new global::System.Xml.Schema.XmlSchemaAttribute();
                attribute2.Name = "tableTypeName";
                attribute2.FixedValue = "COML_NOTADataTable";
                type.Attributes.Add(attribute2);
                type.Particle = sequence;
                global::System.Xml.Schema.XmlSchema dsSchema = ds.GetSchemaSerializable();
                if (!xs.Contains(dsSchema.TargetNamespace)) {
                    xs.Add(dsSchema);
                }
                return type;
            }
            
        }
        
        /// <summary>Represents the strongly named DataTable class.</summary>
        [global::System.Serializable()]
        [global::System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class SIST_EMPRESADataTable : global::System.Data.TypedTableBase<SIST_EMPRESARow> {
            
            private global::System.Data.DataColumn columnEMPRESA;
            private global::System.Data.DataColumn columnFILIAL;
            private global::System.Data.DataColumn columnRAZAO_SOCIAL;
            private global::System.Data.DataColumn columnFANTASIA;
            private global::System.Data.DataColumn columnCNPJ;
            private global::System.Data.DataColumn columnINSC_ESTADUAL;
            private global::System.Data.DataColumn columnINICIO;
            private global::System.Data.DataColumn columnENDERECO;
            private global::System.Data.DataColumn columnBAIRRO;
            private global::System.Data.DataColumn columnCIDADE;
            private global::System.Data.DataColumn columnFONE;
            private global::System.Data.DataColumn columnEMAIL;
            private global::System.Data.DataColumn columnCEP;
            private global::System.Data.DataColumn columnRAMO_ATIVIDADE;
            private global::System.Data.DataColumn columnREGISTRO_JUNTA_COMERCIAL;
            private global::System.Data.DataColumn columnDATA_REGISTRO_JUNTA;
            private global::System.Data.DataColumn columnATIVIDADE;
            private global::System.Data.DataColumn columnDOMINIO;
            private global::System.Data.DataColumn columnLOGOTIPO;
            private global::System.Data.DataColumn columnCNAE;
            private global::System.Data.DataColumn columnCPF_RESPONSAVEL;
            private global::System.Data.DataColumn columnTIPO_INSCRICAO;
            private global::System.Data.DataColumn columnNUMERO;
            private global::System.Data.DataColumn columnNATUREZA_JURIDICA;
            private global::System.Data.DataColumn columnNOME_RESPONSAVEL;
            private global::System.Data.DataColumn columnCODIGO_GPS;
            private global::System.Data.DataColumn columnINSC_MUNICIPAL;
            private global::System.Data.DataColumn columnCELULAR;
            private global::System.Data.DataColumn columnDATA_LIMITE;
            private global::System.Data.DataColumn columnDATA_LIBERACAO;
            private global::System.Data.DataColumn columnSENHA_ACESSO;
            private global::System.Data.DataColumn columnCODIGO_FPAS;
            private global::System.Data.DataColumn columnCODIGO_OUTRAS_ENTIDADES;
            private global::System.Data.DataColumn columnCODIGO_EAN;
            private global::System.Data.DataColumn columnCODIGO_ATIVIDADE_IBGE;
            private global::System.Data.DataColumn columnCOMPLEMENTO;
            private global::System.Data.DataColumn columnDATA_ATUALIZACAO;
            private global::System.Data.DataColumn columnOPTANTE_SIMPLES_FEDERAL;
            private global::System.Data.DataColumn columnOPTANTE_SIMPLES_ESTADUAL;
            private global::System.Data.DataColumn columnDDD_FONE;
            private global::System.Data.DataColumn columnDDD_CELULAR;
            private global::System.Data.DataColumn columnPORTE_EMPRESA;
            private global::System.Data.DataColumn columnDDD_FAX;
            private global::System.Data.DataColumn columnFAX;
            private global::System.Data.DataColumn columnPROG_ATIVIDADE;
            private global::System.Data.DataColumn columnRESPONSAVEL_FINANCEIRO;
            private global::System.Data.DataColumn columnSIMPLES_NACIONAL_01;
            private global::System.Data.DataColumn columnSIMPLES_NACIONAL_02;
            private global::System.Data.DataColumn columnSIMPLES_NACIONAL_03;
            private global::System.Data.DataColumn columnSIMPLES_NACIONAL_04;
            private global::System.Data.DataColumn columnSIMPLES_NACIONAL_05;
            private global::System.Data.DataColumn columnARQUIVO_LOGO;
            private global::System.Data.DataColumn columnNFE_TIPO_AMBIENTE;
            private global::System.Data.DataColumn columnNFE_CERTIFICADO;
            private global::System.Data.DataColumn columnNFE_SIGLA_WS;
            private global::System.Data.DataColumn columnNFE_ESTADO;
            private global::System.Data.DataColumn columnNFE_PROXY;
            private global::System.Data.DataColumn columnNFE_USUARIO_PROXY;
            private global::System.Data.DataColumn columnNFE_SENHA_PROXY;
            private global::System.Data.DataColumn columnNFE_LICENCA_BIBLIOTECA;
            private global::System.Data.DataColumn columnNFE_TIPO_LAYOUT;
            private global::System.Data.DataColumn columnCOD_ISSQN;
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public SIST_EMPRESADataTable() {
                this.TableName = "SIST_EMPRESA";
                this.BeginInit();
                this.InitClass();
                this.EndInit();
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal SIST_EMPRESADataTable(global::System.Data.DataTable table) {
                this.TableName = table.TableName;
                if ((table.CaseSensitive != table.DataSet.CaseSensitive)) {
                    this.CaseSensitive = table.CaseSensitive;
                }
                if ((table.Locale.ToString() != table.DataSet.Locale.ToString())) {
                    this.Locale = table.Locale;
                }
                if ((table.Namespace != table.DataSet.Namespace)) {
                    this.Namespace = table.Namespace;
                }
                this.Prefix = table.Prefix;
                this.MinimumCapacity = table.MinimumCapacity;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected SIST_EMPRESADataTable(global::System.Runtime.Serialization.SerializationInfo info, global::System.Runtime.Serialization.StreamingContext context) : 
                    base(info, context) {
                this.InitVars();
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn EMPRESAColumn {
                get {
                    return this.columnEMPRESA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn FILIALColumn {
                get {
                    return this.columnFILIAL;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn RAZAO_SOCIALColumn {
                get {
                    return this.columnRAZAO_SOCIAL;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn FANTASIAColumn {
                get {
                    return this.columnFANTASIA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn CNPJColumn {
                get {
                    return this.columnCNPJ;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn INSC_ESTADUALColumn {
                get {
                    return this.columnINSC_ESTADUAL;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn INICIOColumn {
                get {
                    return this.columnINICIO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ENDERECOColumn {
                get {
                    return this.columnENDERECO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn BAIRROColumn {
                get {
                    return this.columnBAIRRO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn CIDADEColumn {
                get {
                    return this.columnCIDADE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn FONEColumn {
                get {
                    return this.columnFONE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn EMAILColumn {
                get {
                    return this.columnEMAIL;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn CEPColumn {
                get {
                    return this.columnCEP;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn RAMO_ATIVIDADEColumn {
                get {
                    return this.columnRAMO_ATIVIDADE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn REGISTRO_JUNTA_COMERCIALColumn {
                get {
                    return this.columnREGISTRO_JUNTA_COMERCIAL;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn DATA_REGISTRO_JUNTAColumn {
                get {
                    return this.columnDATA_REGISTRO_JUNTA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ATIVIDADEColumn {
                get {
                    return this.columnATIVIDADE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn DOMINIOColumn {
                get {
                    return this.columnDOMINIO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn LOGOTIPOColumn {
                get {
                    return this.columnLOGOTIPO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn CNAEColumn {
                get {
                    return this.columnCNAE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn CPF_RESPONSAVELColumn {
                get {
                    return this.columnCPF_RESPONSAVEL;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn TIPO_INSCRICAOColumn {
                get {
                    return this.columnTIPO_INSCRICAO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn NUMEROColumn {
                get {
                    return this.columnNUMERO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn NATUREZA_JURIDICAColumn {
                get {
                    return this.columnNATUREZA_JURIDICA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn NOME_RESPONSAVELColumn {
                get {
                    return this.columnNOME_RESPONSAVEL;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn CODIGO_GPSColumn {
                get {
                    return this.columnCODIGO_GPS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn INSC_MUNICIPALColumn {
                get {
                    return this.columnINSC_MUNICIPAL;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn CELULARColumn {
                get {
                    return this.columnCELULAR;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn DATA_LIMITEColumn {
                get {
                    return this.columnDATA_LIMITE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn DATA_LIBERACAOColumn {
                get {
                    return this.columnDATA_LIBERACAO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn SENHA_ACESSOColumn {
                get {
                    return this.columnSENHA_ACESSO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn CODIGO_FPASColumn {
                get {
                    return this.columnCODIGO_FPAS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn CODIGO_OUTRAS_ENTIDADESColumn {
                get {
                    return this.columnCODIGO_OUTRAS_ENTIDADES;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn CODIGO_EANColumn {
                get {
                    return this.columnCODIGO_EAN;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn CODIGO_ATIVIDADE_IBGEColumn {
                get {
                    return this.columnCODIGO_ATIVIDADE_IBGE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn COMPLEMENTOColumn {
                get {
                    return this.columnCOMPLEMENTO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn DATA_ATUALIZACAOColumn {
                get {
                    return this.columnDATA_ATUALIZACAO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn OPTANTE_SIMPLES_FEDERALColumn {
                get {
                    return this.columnOPTANTE_SIMPLES_FEDERAL;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn OPTANTE_SIMPLES_ESTADUALColumn {
                get {
                    return this.columnOPTANTE_SIMPLES_ESTADUAL;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn DDD_FONEColumn {
                get {
                    return this.columnDDD_FONE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn DDD_CELULARColumn {
                get {
                    return this.columnDDD_CELULAR;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PORTE_EMPRESAColumn {
                get {
                    return this.columnPORTE_EMPRESA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn DDD_FAXColumn {
                get {
                    return this.columnDDD_FAX;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn FAXColumn {
                get {
                    return this.columnFAX;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PROG_ATIVIDADEColumn {
                get {
                    return this.columnPROG_ATIVIDADE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn RESPONSAVEL_FINANCEIROColumn {
                get {
                    return this.columnRESPONSAVEL_FINANCEIRO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn SIMPLES_NACIONAL_01Column {
                get {
                    return this.columnSIMPLES_NACIONAL_01;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn SIMPLES_NACIONAL_02Column {
                get {
                    return this.columnSIMPLES_NACIONAL_02;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn SIMPLES_NACIONAL_03Column {
                get {
                    return this.columnSIMPLES_NACIONAL_03;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn SIMPLES_NACIONAL_04Column {
                get {
                    return this.columnSIMPLES_NACIONAL_04;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn SIMPLES_NACIONAL_05Column {
                get {
                    return this.columnSIMPLES_NACIONAL_05;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ARQUIVO_LOGOColumn {
                get {
                    return this.columnARQUIVO_LOGO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn NFE_TIPO_AMBIENTEColumn {
                get {
                    return this.columnNFE_TIPO_AMBIENTE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn NFE_CERTIFICADOColumn {
                get {
                    return this.columnNFE_CERTIFICADO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn NFE_SIGLA_WSColumn {
                get {
                    return this.columnNFE_SIGLA_WS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn NFE_ESTADOColumn {
                get {
                    return this.columnNFE_ESTADO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn NFE_PROXYColumn {
                get {
                    return this.columnNFE_PROXY;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn NFE_USUARIO_PROXYColumn {
                get {
                    return this.columnNFE_USUARIO_PROXY;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn NFE_SENHA_PROXYColumn {
                get {
                    return this.columnNFE_SENHA_PROXY;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn NFE_LICENCA_BIBLIOTECAColumn {
                get {
                    return this.columnNFE_LICENCA_BIBLIOTECA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn NFE_TIPO_LAYOUTColumn {
                get {
                    return this.columnNFE_TIPO_LAYOUT;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn COD_ISSQNColumn {
                get {
                    return this.columnCOD_ISSQN;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.ComponentModel.Browsable(false)]
            public int Count {
                get {
                    return this.Rows.Count;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public SIST_EMPRESARow this[int index] {
                get {
                    return ((SIST_EMPRESARow)(this.Rows[index]));
                }
            }
            
            public event SIST_EMPRESARowChangeEventHandler SIST_EMPRESARowChanging;
            
            public event SIST_EMPRESARowChangeEventHandler SIST_EMPRESARowChanged;
            
            public event SIST_EMPRESARowChangeEventHandler SIST_EMPRESARowDeleting;
            
            public event SIST_EMPRESARowChangeEventHandler SIST_EMPRESARowDeleted;
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void AddSIST_EMPRESARow(SIST_EMPRESARow row) {
                this.Rows.Add(row);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public SIST_EMPRESARow AddSIST_EMPRESARow(decimal EMPRESA, decimal FILIAL, string RAZAO_SOCIAL, string FANTASIA, string CNPJ, string INSC_ESTADUAL, global::System.DateTime INICIO, string ENDERECO, string BAIRRO, decimal CIDADE, string FONE, string EMAIL, string CEP, string RAMO_ATIVIDADE, string REGISTRO_JUNTA_COMERCIAL, global::System.DateTime DATA_REGISTRO_JUNTA, string ATIVIDADE, string DOMINIO, byte[] LOGOTIPO, decimal CNAE, string CPF_RESPONSAVEL, decimal TIPO_INSCRICAO, decimal NUMERO, decimal NATUREZA_JURIDICA, string NOME_RESPONSAVEL, decimal CODIGO_GPS, decimal INSC_MUNICIPAL, string CELULAR, global::System.DateTime DATA_LIMITE, global::System.DateTime DATA_LIBERACAO, string SENHA_ACESSO, decimal CODIGO_FPAS, decimal CODIGO_OUTRAS_ENTIDADES, decimal CODIGO_EAN, string CODIGO_ATIVIDADE_IBGE, string COMPLEMENTO, global::System.DateTime DATA_ATUALIZACAO, string OPTANTE_SIMPLES_FEDERAL, string OPTANTE_SIMPLES_ESTADUAL, decimal DDD_FONE, decimal DDD_CELULAR, decimal PORTE_EMPRESA, decimal DDD_FAX, string FAX, decimal PROG_ATIVIDADE, string RESPONSAVEL_FINANCEIRO, string SIMPLES_NACIONAL_01, string SIMPLES_NACIONAL_02, string SIMPLES_NACIONAL_03, string SIMPLES_NACIONAL_04, string SIMPLES_NACIONAL_05, string ARQUIVO_LOGO, decimal NFE_TIPO_AMBIENTE, string NFE_CERTIFICADO, string NFE_SIGLA_WS, string NFE_ESTADO, string NFE_PROXY, string NFE_USUARIO_PROXY, string NFE_SENHA_PROXY, string NFE_LICENCA_BIBLIOTECA, decimal NFE_TIPO_LAYOUT, string COD_ISSQN) {
                SIST_EMPRESARow rowSIST_EMPRESARow = ((SIST_EMPRESARow)(this.NewRow()));
                object[] columnValuesArray = new object[] {
                        EMPRESA,
                        FILIAL,
                        RAZAO_SOCIAL,
                        FANTASIA,
                        CNPJ,
                        INSC_ESTADUAL,
                        INICIO,
                        ENDERECO,
                        BAIRRO,
                        CIDADE,
                        FONE,
                        EMAIL,
                        CEP,
                        RAMO_ATIVIDADE,
                        REGISTRO_JUNTA_COMERCIAL,
                        DATA_REGISTRO_JUNTA,
                        ATIVIDADE,
                        DOMINIO,
                        LOGOTIPO,
                        CNAE,
                        CPF_RESPONSAVEL,
                        TIPO_INSCRICAO,
                        NUMERO,
                        NATUREZA_JURIDICA,
                        NOME_RESPONSAVEL,
                        CODIGO_GPS,
                        INSC_MUNICIPAL,
                        CELULAR,
                        DATA_LIMITE,
                        DATA_LIBERACAO,
                        SENHA_ACESSO,
                        CODIGO_FPAS,
                        CODIGO_OUTRAS_ENTIDADES,
                        CODIGO_EAN,
                        CODIGO_ATIVIDADE_IBGE,
                        COMPLEMENTO,
                        DATA_ATUALIZACAO,
                        OPTANTE_SIMPLES_FEDERAL,
                        OPTANTE_SIMPLES_ESTADUAL,
                        DDD_FONE,
                        DDD_CELULAR,
                        PORTE_EMPRESA,
                        DDD_FAX,
                        FAX,
                        PROG_ATIVIDADE,
                        RESPONSAVEL_FINANCEIRO,
                        SIMPLES_NACIONAL_01,
                        SIMPLES_NACIONAL_02,
                        SIMPLES_NACIONAL_03,
                        SIMPLES_NACIONAL_04,
                        SIMPLES_NACIONAL_05,
                        ARQUIVO_LOGO,
                        NFE_TIPO_AMBIENTE,
                        NFE_CERTIFICADO,
                        NFE_SIGLA_WS,
                        NFE_ESTADO,
                        NFE_PROXY,
                        NFE_USUARIO_PROXY,
                        NFE_SENHA_PROXY,
                        NFE_LICENCA_BIBLIOTECA,
                        NFE_TIPO_LAYOUT,
                        COD_ISSQN};
                rowSIST_EMPRESARow.ItemArray = columnValuesArray;
                this.Rows.Add(rowSIST_EMPRESARow);
                return rowSIST_EMPRESARow;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public SIST_EMPRESARow FindByEMPRESAFILIAL(decimal EMPRESA, decimal FILIAL) {
                return ((SIST_EMPRESARow)(this.Rows.Find(new object[] {
                            EMPRESA,
                            FILIAL})));
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public override global::System.Data.DataTable Clone() {
                SIST_EMPRESADataTable cln = ((SIST_EMPRESADataTable)(base.Clone()));
                cln.InitVars();
                return cln;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataTable CreateInstance() {
                return new SIST_EMPRESADataTable();
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal void InitVars() {
                this.columnEMPRESA = base.Columns["EMPRESA"];
                this.columnFILIAL = base.Columns["FILIAL"];
                this.columnRAZAO_SOCIAL = base.Columns["RAZAO_SOCIAL"];
                this.columnFANTASIA = base.Columns["FANTASIA"];
                this.columnCNPJ = base.Columns["CNPJ"];
                this.columnINSC_ESTADUAL = base.Columns["INSC_ESTADUAL"];
                this.columnINICIO = base.Columns["INICIO"];
                this.columnENDERECO = base.Columns["ENDERECO"];
                this.columnBAIRRO = base.Columns["BAIRRO"];
                this.columnCIDADE = base.Columns["CIDADE"];
                this.columnFONE = base.Columns["FONE"];
                this.columnEMAIL = base.Columns["EMAIL"];
                this.columnCEP = base.Columns["CEP"];
                this.columnRAMO_ATIVIDADE = base.Columns["RAMO_ATIVIDADE"];
                this.columnREGISTRO_JUNTA_COMERCIAL = base.Columns["REGISTRO_JUNTA_COMERCIAL"];
                this.columnDATA_REGISTRO_JUNTA = base.Columns["DATA_REGISTRO_JUNTA"];
                this.columnATIVIDADE = base.Columns["ATIVIDADE"];
                this.columnDOMINIO = base.Columns["DOMINIO"];
                this.columnLOGOTIPO = base.Columns["LOGOTIPO"];
                this.columnCNAE = base.Columns["CNAE"];
                this.columnCPF_RESPONSAVEL = base.Columns["CPF_RESPONSAVEL"];
                this.columnTIPO_INSCRICAO = base.Columns["TIPO_INSCRICAO"];
                this.columnNUMERO = base.Columns["NUMERO"];
                this.columnNATUREZA_JURIDICA = base.Columns["NATUREZA_JURIDICA"];
                this.columnNOME_RESPONSAVEL = base.Columns["NOME_RESPONSAVEL"];
                this.columnCODIGO_GPS = base.Columns["CODIGO_GPS"];
                this.columnINSC_MUNICIPAL = base.Columns["INSC_MUNICIPAL"];
                this.columnCELULAR = base.Columns["CELULAR"];
                this.columnDATA_LIMITE = base.Columns["DATA_LIMITE"];
                this.columnDATA_LIBERACAO = base.Columns["DATA_LIBERACAO"];
                this.columnSENHA_ACESSO = base.Columns["SENHA_ACESSO"];
                this.columnCODIGO_FPAS = base.Columns["CODIGO_FPAS"];
                this.columnCODIGO_OUTRAS_ENTIDADES = base.Columns["CODIGO_OUTRAS_ENTIDADES"];
                this.columnCODIGO_EAN = base.Columns["CODIGO_EAN"];
                this.columnCODIGO_ATIVIDADE_IBGE = base.Columns["CODIGO_ATIVIDADE_IBGE"];
                this.columnCOMPLEMENTO = base.Columns["COMPLEMENTO"];
                this.columnDATA_ATUALIZACAO = base.Columns["DATA_ATUALIZACAO"];
                this.columnOPTANTE_SIMPLES_FEDERAL = base.Columns["OPTANTE_SIMPLES_FEDERAL"];
                this.columnOPTANTE_SIMPLES_ESTADUAL = base.Columns["OPTANTE_SIMPLES_ESTADUAL"];
                this.columnDDD_FONE = base.Columns["DDD_FONE"];
                this.columnDDD_CELULAR = base.Columns["DDD_CELULAR"];
                this.columnPORTE_EMPRESA = base.Columns["PORTE_EMPRESA"];
                this.columnDDD_FAX = base.Columns["DDD_FAX"];
                this.columnFAX = base.Columns["FAX"];
                this.columnPROG_ATIVIDADE = base.Columns["PROG_ATIVIDADE"];
                this.columnRESPONSAVEL_FINANCEIRO = base.Columns["RESPONSAVEL_FINANCEIRO"];
                this.columnSIMPLES_NACIONAL_01 = base.Columns["SIMPLES_NACIONAL_01"];
                this.columnSIMPLES_NACIONAL_02 = base.Columns["SIMPLES_NACIONAL_02"];
                this.columnSIMPLES_NACIONAL_03 = base.Columns["SIMPLES_NACIONAL_03"];
                this.columnSIMPLES_NACIONAL_04 = base.Columns["SIMPLES_NACIONAL_04"];
                this.columnSIMPLES_NACIONAL_05 = base.Columns["SIMPLES_NACIONAL_05"];
                this.columnARQUIVO_LOGO = base.Columns["ARQUIVO_LOGO"];
                this.columnNFE_TIPO_AMBIENTE = base.Columns["NFE_TIPO_AMBIENTE"];
                this.columnNFE_CERTIFICADO = base.Columns["NFE_CERTIFICADO"];
                this.columnNFE_SIGLA_WS = base.Columns["NFE_SIGLA_WS"];
                this.columnNFE_ESTADO = base.Columns["NFE_ESTADO"];
                this.columnNFE_PROXY = base.Columns["NFE_PROXY"];
                this.columnNFE_USUARIO_PROXY = base.Columns["NFE_USUARIO_PROXY"];
                this.columnNFE_SENHA_PROXY = base.Columns["NFE_SENHA_PROXY"];
                this.columnNFE_LICENCA_BIBLIOTECA = base.Columns["NFE_LICENCA_BIBLIOTECA"];
                this.columnNFE_TIPO_LAYOUT = base.Columns["NFE_TIPO_LAYOUT"];
                this.columnCOD_ISSQN = base.Columns["COD_ISSQN"];
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            private void InitClass() {
                this.columnEMPRESA = new global::System.Data.DataColumn("EMPRESA", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnEMPRESA);
                this.columnFILIAL = new global::System.Data.DataColumn("FILIAL", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnFILIAL);
                this.columnRAZAO_SOCIAL = new global::System.Data.DataColumn("RAZAO_SOCIAL", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnRAZAO_SOCIAL);
                this.columnFANTASIA = new global::System.Data.DataColumn("FANTASIA", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnFANTASIA);
                this.columnCNPJ = new global::System.Data.DataColumn("CNPJ", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCNPJ);
                this.columnINSC_ESTADUAL = new global::System.Data.DataColumn("INSC_ESTADUAL", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnINSC_ESTADUAL);
                this.columnINICIO = new global::System.Data.DataColumn("INICIO", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnINICIO);
                this.columnENDERECO = new global::System.Data.DataColumn("ENDERECO", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnENDERECO);
                this.columnBAIRRO = new global::System.Data.DataColumn("BAIRRO", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBAIRRO);
                this.columnCIDADE = new global::System.Data.DataColumn("CIDADE", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCIDADE);
                this.columnFONE = new global::System.Data.DataColumn("FONE", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnFONE);
                this.columnEMAIL = new global::System.Data.DataColumn("EMAIL", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnEMAIL);
                this.columnCEP = new global::System.Data.DataColumn("CEP", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCEP);
                this.columnRAMO_ATIVIDADE = new global::System.Data.DataColumn("RAMO_ATIVIDADE", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnRAMO_ATIVIDADE);
                this.columnREGISTRO_JUNTA_COMERCIAL = new global::System.Data.DataColumn("REGISTRO_JUNTA_COMERCIAL", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnREGISTRO_JUNTA_COMERCIAL);
                this.columnDATA_REGISTRO_JUNTA = new global::System.Data.DataColumn("DATA_REGISTRO_JUNTA", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDATA_REGISTRO_JUNTA);
                this.columnATIVIDADE = new global::System.Data.DataColumn("ATIVIDADE", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnATIVIDADE);
                this.columnDOMINIO = new global::System.Data.DataColumn("DOMINIO", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDOMINIO);
                this.columnLOGOTIPO = new global::System.Data.DataColumn("LOGOTIPO", typeof(byte[]), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnLOGOTIPO);
                this.columnCNAE = new global::System.Data.DataColumn("CNAE", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCNAE);
                this.columnCPF_RESPONSAVEL = new global::System.Data.DataColumn("CPF_RESPONSAVEL", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCPF_RESPONSAVEL);
                this.columnTIPO_INSCRICAO = new global::System.Data.DataColumn("TIPO_INSCRICAO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnTIPO_INSCRICAO);
                this.columnNUMERO = new global::System.Data.DataColumn("NUMERO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNUMERO);
                this.columnNATUREZA_JURIDICA = new global::System.Data.DataColumn("NATUREZA_JURIDICA", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNATUREZA_JURIDICA);
                this.columnNOME_RESPONSAVEL = new global::System.Data.DataColumn("NOME_RESPONSAVEL", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNOME_RESPONSAVEL);
                this.columnCODIGO_GPS = new global::System.Data.DataColumn("CODIGO_GPS", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCODIGO_GPS);
                this.columnINSC_MUNICIPAL = new global::System.Data.DataColumn("INSC_MUNICIPAL", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnINSC_MUNICIPAL);
                this.columnCELULAR = new global::System.Data.DataColumn("CELULAR", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCELULAR);
                this.columnDATA_LIMITE = new global::System.Data.DataColumn("DATA_LIMITE", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDATA_LIMITE);
                this.columnDATA_LIBERACAO = new global::System.Data.DataColumn("DATA_LIBERACAO", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDATA_LIBERACAO);
                this.columnSENHA_ACESSO = new global::System.Data.DataColumn("SENHA_ACESSO", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSENHA_ACESSO);
                this.columnCODIGO_FPAS = new global::System.Data.DataColumn("CODIGO_FPAS", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCODIGO_FPAS);
                this.columnCODIGO_OUTRAS_ENTIDADES = new global::System.Data.DataColumn("CODIGO_OUTRAS_ENTIDADES", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCODIGO_OUTRAS_ENTIDADES);
                this.columnCODIGO_EAN = new global::System.Data.DataColumn("CODIGO_EAN", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCODIGO_EAN);
                this.columnCODIGO_ATIVIDADE_IBGE = new global::System.Data.DataColumn("CODIGO_ATIVIDADE_IBGE", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCODIGO_ATIVIDADE_IBGE);
                this.columnCOMPLEMENTO = new global::System.Data.DataColumn("COMPLEMENTO", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCOMPLEMENTO);
                this.columnDATA_ATUALIZACAO = new global::System.Data.DataColumn("DATA_ATUALIZACAO", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDATA_ATUALIZACAO);
                this.columnOPTANTE_SIMPLES_FEDERAL = new global::System.Data.DataColumn("OPTANTE_SIMPLES_FEDERAL", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnOPTANTE_SIMPLES_FEDERAL);
                this.columnOPTANTE_SIMPLES_ESTADUAL = new global::System.Data.DataColumn("OPTANTE_SIMPLES_ESTADUAL", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnOPTANTE_SIMPLES_ESTADUAL);
                this.columnDDD_FONE = new global::System.Data.DataColumn("DDD_FONE", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDDD_FONE);
                this.columnDDD_CELULAR = new global::System.Data.DataColumn("DDD_CELULAR", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDDD_CELULAR);
                this.columnPORTE_EMPRESA = new global::System.Data.DataColumn("PORTE_EMPRESA", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPORTE_EMPRESA);
                this.columnDDD_FAX = new global::System.Data.DataColumn("DDD_FAX", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDDD_FAX);
                this.columnFAX = new global::System.Data.DataColumn("FAX", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnFAX);
                this.columnPROG_ATIVIDADE = new global::System.Data.DataColumn("PROG_ATIVIDADE", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPROG_ATIVIDADE);
                this.columnRESPONSAVEL_FINANCEIRO = new global::System.Data.DataColumn("RESPONSAVEL_FINANCEIRO", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnRESPONSAVEL_FINANCEIRO);
                this.columnSIMPLES_NACIONAL_01 = new global::System.Data.DataColumn("SIMPLES_NACIONAL_01", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSIMPLES_NACIONAL_01);
                this.columnSIMPLES_NACIONAL_02 = new global::System.Data.DataColumn("SIMPLES_NACIONAL_02", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSIMPLES_NACIONAL_02);
                this.columnSIMPLES_NACIONAL_03 = new global::System.Data.DataColumn("SIMPLES_NACIONAL_03", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSIMPLES_NACIONAL_03);
                this.columnSIMPLES_NACIONAL_04 = new global::System.Data.DataColumn("SIMPLES_NACIONAL_04", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSIMPLES_NACIONAL_04);
                this.columnSIMPLES_NACIONAL_05 = new global::System.Data.DataColumn("SIMPLES_NACIONAL_05", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnSIMPLES_NACIONAL_05);
                this.columnARQUIVO_LOGO = new global::System.Data.DataColumn("ARQUIVO_LOGO", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnARQUIVO_LOGO);
                this.columnNFE_TIPO_AMBIENTE = new global::System.Data.DataColumn("NFE_TIPO_AMBIENTE", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNFE_TIPO_AMBIENTE);
                this.columnNFE_CERTIFICADO = new global::System.Data.DataColumn("NFE_CERTIFICADO", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNFE_CERTIFICADO);
                this.columnNFE_SIGLA_WS = new global::System.Data.DataColumn("NFE_SIGLA_WS", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNFE_SIGLA_WS);
                this.columnNFE_ESTADO = new global::System.Data.DataColumn("NFE_ESTADO", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNFE_ESTADO);
                this.columnNFE_PROXY = new global::System.Data.DataColumn("NFE_PROXY", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNFE_PROXY);
                this.columnNFE_USUARIO_PROXY = new global::System.Data.DataColumn("NFE_USUARIO_PROXY", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNFE_USUARIO_PROXY);
                this.columnNFE_SENHA_PROXY = new global::System.Data.DataColumn("NFE_SENHA_PROXY", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNFE_SENHA_PROXY);
                this.columnNFE_LICENCA_BIBLIOTECA = new global::System.Data.DataColumn("NFE_LICENCA_BIBLIOTECA", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNFE_LICENCA_BIBLIOTECA);
                this.columnNFE_TIPO_LAYOUT = new global::System.Data.DataColumn("NFE_TIPO_LAYOUT", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNFE_TIPO_LAYOUT);
                this.columnCOD_ISSQN = new global::System.Data.DataColumn("COD_ISSQN", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCOD_ISSQN);
                this.Constraints.Add(new global::System.Data.UniqueConstraint("SIST_EMPRESA_PK", new global::System.Data.DataColumn[] {
                                this.columnEMPRESA,
                                this.columnFILIAL}, true));
                this.columnEMPRESA.AllowDBNull = false;
                this.columnFILIAL.AllowDBNull = false;
                this.columnRAZAO_SOCIAL.AllowDBNull = false;
                this.columnFANTASIA.AllowDBNull = false;
                this.columnCNPJ.AllowDBNull = false;
                this.columnINSC_ESTADUAL.AllowDBNull = false;
                this.columnINICIO.AllowDBNull = false;
                this.columnENDERECO.AllowDBNull = false;
                this.columnBAIRRO.AllowDBNull = false;
                this.columnCIDADE.AllowDBNull = false;
                this.columnFONE.AllowDBNull = false;
                this.columnEMAIL.AllowDBNull = false;
                this.columnCEP.AllowDBNull = false;
                this.columnRAMO_ATIVIDADE.AllowDBNull = false;
                this.columnREGISTRO_JUNTA_COMERCIAL.AllowDBNull = false;
                this.columnDATA_REGISTRO_JUNTA.AllowDBNull = false;
                this.columnATIVIDADE.AllowDBNull = false;
                this.columnDOMINIO.AllowDBNull = false;
                this.columnCNAE.AllowDBNull = false;
                this.columnTIPO_INSCRICAO.AllowDBNull = false;
                this.columnNATUREZA_JURIDICA.AllowDBNull = false;
                this.columnNOME_RESPONSAVEL.AllowDBNull = false;
                this.columnCODIGO_GPS.AllowDBNull = false;
                this.columnINSC_MUNICIPAL.AllowDBNull = false;
                this.columnCODIGO_FPAS.AllowDBNull = false;
                this.columnCODIGO_OUTRAS_ENTIDADES.AllowDBNull = false;
                this.columnOPTANTE_SIMPLES_FEDERAL.AllowDBNull = false;
                this.columnOPTANTE_SIMPLES_ESTADUAL.AllowDBNull = false;
                this.columnSIMPLES_NACIONAL_01.AllowDBNull = false;
                this.columnSIMPLES_NACIONAL_02.AllowDBNull = false;
                this.columnSIMPLES_NACIONAL_03.AllowDBNull = false;
                this.columnSIMPLES_NACIONAL_04.AllowDBNull = false;
                this.columnSIMPLES_NACIONAL_05.AllowDBNull = false;
                this.columnNFE_TIPO_LAYOUT.AllowDBNull = false;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public SIST_EMPRESARow NewSIST_EMPRESARow() {
                return ((SIST_EMPRESARow)(this.NewRow()));
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
                return new SIST_EMPRESARow(builder);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Type GetRowType() {
                return typeof(SIST_EMPRESARow);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanged(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanged(e);
                if ((this.SIST_EMPRESARowChanged != null)) {
                    this.SIST_EMPRESARowChanged(this, new SIST_EMPRESARowChangeEvent(((SIST_EMPRESARow)(e.Row)), e.Action));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanging(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanging(e);
                if ((this.SIST_EMPRESARowChanging != null)) {
                    this.SIST_EMPRESARowChanging(this, new SIST_EMPRESARowChangeEvent(((SIST_EMPRESARow)(e.Row)), e.Action));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleted(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleted(e);
                if ((this.SIST_EMPRESARowDeleted != null)) {
                    this.SIST_EMPRESARowDeleted(this, new SIST_EMPRESARowChangeEvent(((SIST_EMPRESARow)(e.Row)), e.Action));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleting(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleting(e);
                if ((this.SIST_EMPRESARowDeleting != null)) {
                    this.SIST_EMPRESARowDeleting(this, new SIST_EMPRESARowChangeEvent(((SIST_EMPRESARow)(e.Row)), e.Action));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void RemoveSIST_EMPRESARow(SIST_EMPRESARow row) {
                this.Rows.Remove(row);
            }
            
            /// <summary>
            /// The XML schema of the table: any content of the DataSet's schema, which is added to
            /// the set once, under its namespace.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public static global::System.Xml.Schema.XmlSchemaComplexType GetTypedTableSchema(global::System.Xml.Schema.XmlSchemaSet xs) {
                global::System.Xml.Schema.XmlSchemaComplexType type = new global::System.Xml.Schema.XmlSchemaComplexType();
                global::System.Xml.Schema.XmlSchemaSequence sequence = new global::System.Xml.Schema.XmlSchemaSequence();
                DataSet1 ds = new DataSet1();
                global::System.Xml.Schema.XmlSchemaAny any1 = new global::System.Xml.Schema.XmlSchemaAny();
                any1.Namespace = "http://www.w3.org/2001/XMLSchema";
                any1.MinOccurs = new decimal(0);
                any1.MaxOccurs = decimal.MaxValue;
                any1.ProcessContents = global::System.Xml.Schema.XmlSchemaContentProcessing.Lax;
                sequence.Items.Add(any1);
                global::System.Xml.Schema.XmlSchemaAny any2 = new global::System.Xml.Schema.XmlSchemaAny();
                any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1";
                any2.MinOccurs = new decimal(1);
                any2.ProcessContents = global::System.Xml.Schema.XmlSchemaContentProcessing.Lax;
                sequence.Items.Add(any2);
                global::System.Xml.Schema.XmlSchemaAttribute attribute1 = new global::System.Xml.Schema.XmlSchemaAttribute();
                attribute1.Name = "namespace";
                attribute1.FixedValue = ds.Namespace;
                type.Attributes.Add(attribute1);
                global::System.Xml.Schema.XmlSchemaAttribute attribute2 = new global::System.Xml.Schema.XmlSchemaAttribute();
                attribute2.Name = "tableTypeName";
                attribute2.FixedValue = "SIST_EMPRESADataTable";
                type.Attributes.Add(attribute2);
                type.Particle = sequence;
                global::System.Xml.Schema.XmlSchema dsSchema = ds.GetSchemaSerializable();
                if (!xs.Contains(dsSchema.TargetNamespace)) {
                    xs.Add(dsSchema);
                }
                return type;
            }
            
        }
        
        public partial class SIST_CORRENTISTADataTable {
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            private void InitClass() {
                this.columnCPF_CNPJ = new global::System.Data.DataColumn("CPF_CNPJ", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCPF_CNPJ);
                this.columnNOME = new global::System.Data.DataColumn("NOME", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNOME);
                this.columnENDERECO = new global::System.Data.DataColumn("ENDERECO", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnENDERECO);
                this.columnBAIRRO = new global::System.Data.DataColumn("BAIRRO", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBAIRRO);
                this.columnCIDADE = new global::System.Data.DataColumn("CIDADE", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCIDADE);
                this.columnCEP = new global::System.Data.DataColumn("CEP", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCEP);
                this.columnFONE = new global::System.Data.DataColumn("FONE", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnFONE);
                this.columnCELULAR = new global::System.Data.DataColumn("CELULAR", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCELULAR);
                this.columnFAX = new global::System.Data.DataColumn("FAX", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnFAX);
                this.columnE_MAIL = new global::System.Data.DataColumn("E_MAIL", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnE_MAIL);
                this.columnBANCO = new global::System.Data.DataColumn("BANCO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBANCO);
                this.columnAGENCIA = new global::System.Data.DataColumn("AGENCIA", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnAGENCIA);
                this.columnCONTA = new global::System.Data.DataColumn("CONTA", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCONTA);
                this.columnOBS = new global::System.Data.DataColumn("OBS", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnOBS);
                this.columnINSC_ESTADUAL = new global::System.Data.DataColumn("INSC_ESTADUAL", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnINSC_ESTADUAL);
                this.columnBLOQUEADO = new global::System.Data.DataColumn("BLOQUEADO", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBLOQUEADO);
                this.columnBAIXA = new global::System.Data.DataColumn("BAIXA", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBAIXA);
                this.columnDATA_CADASTRO = new global::System.Data.DataColumn("DATA_CADASTRO", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDATA_CADASTRO);
                this.columnHOME_PAGE = new global::System.Data.DataColumn("HOME_PAGE", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnHOME_PAGE);
                this.columnNOME_FANTASIA = new global::System.Data.DataColumn("NOME_FANTASIA", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNOME_FANTASIA);
                this.columnDIGITO_CONTA = new global::System.Data.DataColumn("DIGITO_CONTA", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDIGITO_CONTA);
                this.columnDIGITO_AGENCIA = new global::System.Data.DataColumn("DIGITO_AGENCIA", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDIGITO_AGENCIA);
                this.columnGRUPO_ECONOMICO = new global::System.Data.DataColumn("GRUPO_ECONOMICO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnGRUPO_ECONOMICO);
                this.columnCODIGO = new global::System.Data.DataColumn("CODIGO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCODIGO);
                this.columnCODIGO_TEMP = new global::System.Data.DataColumn("CODIGO_TEMP", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCODIGO_TEMP);
                this.columnPESSOA_CONTATO = new global::System.Data.DataColumn("PESSOA_CONTATO", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnPESSOA_CONTATO);
                this.columnMOTIVO_BLOQUEIO = new global::System.Data.DataColumn("MOTIVO_BLOQUEIO", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnMOTIVO_BLOQUEIO);
                this.columnDATA_BLOQUEIO = new global::System.Data.DataColumn("DATA_BLOQUEIO", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDATA_BLOQUEIO);
                this.columnUSUARIO_BLOQUEIO = new global::System.Data.DataColumn("USUARIO_BLOQUEIO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnUSUARIO_BLOQUEIO);
                this.columnNUMERO = new global::System.Data.DataColumn("NUMERO", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNUMERO);
                this.columnCOMPLEMENTO = new global::System.Data.DataColumn("COMPLEMENTO", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCOMPLEMENTO);
                this.columnINSC_MUNICIPAL = new global::System.Data.DataColumn("INSC_MUNICIPAL", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnINSC_MUNICIPAL);
                this.columnDDD_CELULAR = new global::System.Data.DataColumn("DDD_CELULAR", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDDD_CELULAR);
                this.columnDDD_FAX = new global::System.Data.DataColumn("DDD_FAX", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDDD_FAX);
                this.columnDDD_FONE = new global::System.Data.DataColumn("DDD_FONE", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDDD_FONE);
                this.columnFONE_2 = new global::System.Data.DataColumn("FONE_2", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnFONE_2);
                this.columnDDD_FONE_2 = new global::System.Data.DataColumn("DDD_FONE_2", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDDD_FONE_2);
                this.columnLOGIN = new global::System.Data.DataColumn("LOGIN", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnLOGIN);
                this.columnNOME_TITULO_CONTA = new global::System.Data.DataColumn("NOME_TITULO_CONTA", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNOME_TITULO_CONTA);
                this.columnCAIXA_POSTAL = new global::System.Data.DataColumn("CAIXA_POSTAL", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCAIXA_POSTAL);
                this.columnRG = new global::System.Data.DataColumn("RG", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnRG);
                this.columnCOMISSAO = new global::System.Data.DataColumn("COMISSAO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCOMISSAO);
                this.columnREPLICAR_REGISTRO = new global::System.Data.DataColumn("REPLICAR_REGISTRO", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnREPLICAR_REGISTRO);
                this.columnCODIGO_ENDERECO = new global::System.Data.DataColumn("CODIGO_ENDERECO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCODIGO_ENDERECO);
                this.columnLOCAL_COBRANCA = new global::System.Data.DataColumn("LOCAL_COBRANCA", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnLOCAL_COBRANCA);
                this.columnAVALISTA = new global::System.Data.DataColumn("AVALISTA", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnAVALISTA);
                this.columnUSUARIO_CADASTRO = new global::System.Data.DataColumn("USUARIO_CADASTRO", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnUSUARIO_CADASTRO);
                this.columnDATA_ALTERACAO = new global::System.Data.DataColumn("DATA_ALTERACAO", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDATA_ALTERACAO);
                this.columnOPTANTE_SIMPLES = new global::System.Data.DataColumn("OPTANTE_SIMPLES", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnOPTANTE_SIMPLES);
                this.columnBANCO_2 = new global::System.Data.DataColumn("BANCO_2", typeof(decimal), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnBANCO_2);
                this.columnAGENCIA_2 = new global::System.Data.DataColumn("AGENCIA_2", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnAGENCIA_2);
                this.columnDIGITO_AGENCIA_2 = new global::System.Data.DataColumn("DIGITO_AGENCIA_2", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDIGITO_AGENCIA_2);
                this.columnCONTA_2 = new global::System.Data.DataColumn("CONTA_2", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnCONTA_2);
                this.columnDIGITO_CONTA_2 = new global::System.Data.DataColumn("DIGITO_CONTA_2", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnDIGITO_CONTA_2);
                this.columnNOME_TITULAR_CONTA_2 = new global::System.Data.DataColumn("NOME_TITULAR_CONTA_2", typeof(string), null, global::System.Data.MappingType.Element);
                base.Columns.Add(this.columnNOME_TITULAR_CONTA_2);
                this.Constraints.Add(new global::System.Data.UniqueConstraint("SIST_CORRENTISTA_PK", new global::System.Data.DataColumn[] {
                                this.columnCODIGO}, true));
                this.columnCODIGO.AllowDBNull = false;
                this.columnCODIGO.Unique = true;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public SIST_CORRENTISTARow NewSIST_CORRENTISTARow() {
                return ((SIST_CORRENTISTARow)(this.NewRow()));
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
                return new SIST_CORRENTISTARow(builder);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override global::System.Type GetRowType() {
                return typeof(SIST_CORRENTISTARow);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanged(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanged(e);
                if ((this.SIST_CORRENTISTARowChanged != null)) {
                    this.SIST_CORRENTISTARowChanged(this, new SIST_CORRENTISTARowChangeEvent(((SIST_CORRENTISTARow)(e.Row)), e.Action));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowChanging(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowChanging(e);
                if ((this.SIST_CORRENTISTARowChanging != null)) {
                    this.SIST_CORRENTISTARowChanging(this, new SIST_CORRENTISTARowChangeEvent(((SIST_CORRENTISTARow)(e.Row)), e.Action));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleted(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleted(e);
                if ((this.SIST_CORRENTISTARowDeleted != null)) {
                    this.SIST_CORRENTISTARowDeleted(this, new SIST_CORRENTISTARowChangeEvent(((SIST_CORRENTISTARow)(e.Row)), e.Action));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected override void OnRowDeleting(global::System.Data.DataRowChangeEventArgs e) {
                base.OnRowDeleting(e);
                if ((this.SIST_CORRENTISTARowDeleting != null)) {
                    this.SIST_CORRENTISTARowDeleting(this, new SIST_CORRENTISTARowChangeEvent(((SIST_CORRENTISTARow)(e.Row)), e.Action));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void RemoveSIST_CORRENTISTARow(SIST_CORRENTISTARow row) {
                this.Rows.Remove(row);
            }
            
            /// <summary>
            /// The XML schema of the table: any content of the DataSet's schema, which is added to
            /// the set once, under its namespace.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public static global::System.Xml.Schema.XmlSchemaComplexType GetTypedTableSchema(global::System.Xml.Schema.XmlSchemaSet xs) {
                global::System.Xml.Schema.XmlSchemaComplexType type = new global::System.Xml.Schema.XmlSchemaComplexType();
                global::System.Xml.Schema.XmlSchemaSequence sequence = new global::System.Xml.Schema.XmlSchemaSequence();
                DataSet1 ds = new DataSet1();
                global::System.Xml.Schema.XmlSchemaAny any1 = new global::System.Xml.Schema.XmlSchemaAny();
                any1.Namespace = "http://www.w3.org/2001/XMLSchema";
                any1.MinOccurs = new decimal(0);
                any1.MaxOccurs = decimal.MaxValue;
                any1.ProcessContents = global::System.Xml.Schema.XmlSchemaContentProcessing.Lax;
                sequence.Items.Add(any1);
                global::System.Xml.Schema.XmlSchemaAny any2 = new global::System.Xml.Schema.XmlSchemaAny();
                any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1";
                any2.MinOccurs = new decimal(1);
                any2.ProcessContents = global::System.Xml.Schema.XmlSchemaContentProcessing.Lax;
                sequence.Items.Add(any2);
                global::System.Xml.Schema.XmlSchemaAttribute attribute1 = new global::System.Xml.Schema.XmlSchemaAttribute();
                attribute1.Name = "namespace";
                attribute1.FixedValue = ds.Namespace;
                type.Attributes.Add(attribute1);
                global::System.Xml.Schema.XmlSchemaAttribute attribute2 = new global::System.Xml.Schema.XmlSchemaAttribute();
                attribute2.Name = "tableTypeName";
                attribute2.FixedValue = "SIST_CORRENTISTADataTable";
                type.Attributes.Add(attribute2);
                type.Particle = sequence;
                global::System.Xml.Schema.XmlSchema dsSchema = ds.GetSchemaSerializable();
                if (!xs.Contains(dsSchema.TargetNamespace)) {
                    xs.Add(dsSchema);
                }
                return type;
            }
            
        }
        
        public partial class COML_NOTA_ITENSDataTable {
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public COML_NOTA_ITENSDataTable() {
                this.TableName = "COML_NOTA_ITENS";
                this.BeginInit();
                this.InitClass();
                this.EndInit();
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal COML_NOTA_ITENSDataTable(global::System.Data.DataTable table) {
                this.TableName = table.TableName;
                if ((table.CaseSensitive != table.DataSet.CaseSensitive)) {
                    this.CaseSensitive = table.CaseSensitive;
                }
                if ((table.Locale.ToString() != table.DataSet.Locale.ToString())) {
                    this.Locale = table.Locale;
                }
                if ((table.Namespace != table.DataSet.Namespace)) {
                    this.Namespace = table.Namespace;
                }
                this.Prefix = table.Prefix;
                this.MinimumCapacity = table.MinimumCapacity;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            protected COML_NOTA_ITENSDataTable(global::System.Runtime.Serialization.SerializationInfo info, global::System.Runtime.Serialization.StreamingContext context) : 
                    base(info, context) {
                this.InitVars();
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn EMPRESAColumn {
                get {
                    return this.columnEMPRESA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn FILIALColumn {
                get {
                    return this.columnFILIAL;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn NOTA_FISCALColumn {
                get {
                    return this.columnNOTA_FISCAL;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn UNIDADEColumn {
                get {
                    return this.columnUNIDADE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn QTDEColumn {
                get {
                    return this.columnQTDE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PRODUTOColumn {
                get {
                    return this.columnPRODUTO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn DESCRICAOColumn {
                get {
                    return this.columnDESCRICAO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn CLASSIF_FISCALColumn {
                get {
                    return this.columnCLASSIF_FISCAL;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PRECO_UNITARIOColumn {
                get {
                    return this.columnPRECO_UNITARIO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_ITEMColumn {
                get {
                    return this.columnVALOR_ITEM;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PERC_IPIColumn {
                get {
                    return this.columnPERC_IPI;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_IPIColumn {
                get {
                    return this.columnVALOR_IPI;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PERC_ICMSColumn {
                get {
                    return this.columnPERC_ICMS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_ICMSColumn {
                get {
                    return this.columnVALOR_ICMS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PERC_ISSColumn {
                get {
                    return this.columnPERC_ISS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_ISSColumn {
                get {
                    return this.columnVALOR_ISS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn SERIEColumn {
                get {
                    return this.columnSERIE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn SALDOColumn {
                get {
                    return this.columnSALDO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ITEM_PEDIDOColumn {
                get {
                    return this.columnITEM_PEDIDO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn TIPO_PRODUTOColumn {
                get {
                    return this.columnTIPO_PRODUTO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PEDIDOColumn {
                get {
                    return this.columnPEDIDO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn SITUACAO_TRIBUTARIAColumn {
                get {
                    return this.columnSITUACAO_TRIBUTARIA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PREV_ENTREGAColumn {
                get {
                    return this.columnPREV_ENTREGA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn COMISSAOColumn {
                get {
                    return this.columnCOMISSAO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn BASE_ICMS_SUBColumn {
                get {
                    return this.columnBASE_ICMS_SUB;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PERC_ICMS_SUBColumn {
                get {
                    return this.columnPERC_ICMS_SUB;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_ICMS_SUBColumn {
                get {
                    return this.columnVALOR_ICMS_SUB;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn TIPO_FATURAMENTOColumn {
                get {
                    return this.columnTIPO_FATURAMENTO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_CUSTOColumn {
                get {
                    return this.columnVALOR_CUSTO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn QTDE_ROLOColumn {
                get {
                    return this.columnQTDE_ROLO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn TUBETColumn {
                get {
                    return this.columnTUBET;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn FILIAL_PEDIDOColumn {
                get {
                    return this.columnFILIAL_PEDIDO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_ORIGEMColumn {
                get {
                    return this.columnVALOR_ORIGEM;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_DESCONTOColumn {
                get {
                    return this.columnVALOR_DESCONTO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PERC_DESCONTOColumn {
                get {
                    return this.columnPERC_DESCONTO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn MARCAColumn {
                get {
                    return this.columnMARCA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn DESC_PERC_IPIColumn {
                get {
                    return this.columnDESC_PERC_IPI;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn LOGIN_DESCONTOColumn {
                get {
                    return this.columnLOGIN_DESCONTO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PERC_REDUCAO_BASE_ICMSColumn {
                get {
                    return this.columnPERC_REDUCAO_BASE_ICMS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn CODIGO_NCMColumn {
                get {
                    return this.columnCODIGO_NCM;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn REPLICAR_REGISTROColumn {
                get {
                    return this.columnREPLICAR_REGISTRO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_ICMS_IMPORTACAOColumn {
                get {
                    return this.columnVALOR_ICMS_IMPORTACAO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ORDEM_SERVICOColumn {
                get {
                    return this.columnORDEM_SERVICO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ORCAMENTOColumn {
                get {
                    return this.columnORCAMENTO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn FILIAL_ORCAMENTOColumn {
                get {
                    return this.columnFILIAL_ORCAMENTO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_RETIDOColumn {
                get {
                    return this.columnVALOR_RETIDO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_FRETEColumn {
                get {
                    return this.columnVALOR_FRETE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_SEGUROColumn {
                get {
                    return this.columnVALOR_SEGURO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn UF_TRIBUTACAOColumn {
                get {
                    return this.columnUF_TRIBUTACAO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn QTDE_TRIBUTADAColumn {
                get {
                    return this.columnQTDE_TRIBUTADA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn BASE_ICMSColumn {
                get {
                    return this.columnBASE_ICMS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn BASE_IPIColumn {
                get {
                    return this.columnBASE_IPI;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn COD_ST_IPIColumn {
                get {
                    return this.columnCOD_ST_IPI;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn COD_ST_PISColumn {
                get {
                    return this.columnCOD_ST_PIS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn COD_ST_COFINSColumn {
                get {
                    return this.columnCOD_ST_COFINS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn BASE_PISColumn {
                get {
                    return this.columnBASE_PIS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PERC_PISColumn {
                get {
                    return this.columnPERC_PIS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_PISColumn {
                get {
                    return this.columnVALOR_PIS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn BASE_PIS_STColumn {
                get {
                    return this.columnBASE_PIS_ST;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PERC_PIS_STColumn {
                get {
                    return this.columnPERC_PIS_ST;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_PIS_STColumn {
                get {
                    return this.columnVALOR_PIS_ST;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn BASE_COFINSColumn {
                get {
                    return this.columnBASE_COFINS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PERC_COFINSColumn {
                get {
                    return this.columnPERC_COFINS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_COFINSColumn {
                get {
                    return this.columnVALOR_COFINS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn BASE_COFINS_STColumn {
                get {
                    return this.columnBASE_COFINS_ST;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PERC_COFINS_STColumn {
                get {
                    return this.columnPERC_COFINS_ST;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_COFINS_STColumn {
                get {
                    return this.columnVALOR_COFINS_ST;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn ATIVA_GATILHOColumn {
                get {
                    return this.columnATIVA_GATILHO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_IPI_NFEColumn {
                get {
                    return this.columnVALOR_IPI_NFE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_ICMS_NFEColumn {
                get {
                    return this.columnVALOR_ICMS_NFE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn EXTIPIColumn {
                get {
                    return this.columnEXTIPI;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PERC_ICMS_EXIBIDOColumn {
                get {
                    return this.columnPERC_ICMS_EXIBIDO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_ICMS_EXIBIDOColumn {
                get {
                    return this.columnVALOR_ICMS_EXIBIDO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn CFOPColumn {
                get {
                    return this.columnCFOP;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn CFOP_SEQColumn {
                get {
                    return this.columnCFOP_SEQ;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn QTDE_EM_PECASColumn {
                get {
                    return this.columnQTDE_EM_PECAS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_ICMS_DIFERIDOColumn {
                get {
                    return this.columnVALOR_ICMS_DIFERIDO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn BASE_ISSColumn {
                get {
                    return this.columnBASE_ISS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn BASE_IRRFColumn {
                get {
                    return this.columnBASE_IRRF;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_IRRFColumn {
                get {
                    return this.columnVALOR_IRRF;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_ACRESCIMOColumn {
                get {
                    return this.columnVALOR_ACRESCIMO;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn BASE_ICMS_FRETEColumn {
                get {
                    return this.columnBASE_ICMS_FRETE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_ICMS_FRETEColumn {
                get {
                    return this.columnVALOR_ICMS_FRETE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn BASE_IPI_FRETEColumn {
                get {
                    return this.columnBASE_IPI_FRETE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_IPI_FRETEColumn {
                get {
                    return this.columnVALOR_IPI_FRETE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn BASE_CSLLColumn {
                get {
                    return this.columnBASE_CSLL;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_CSLLColumn {
                get {
                    return this.columnVALOR_CSLL;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PERC_ICMS_FRETEColumn {
                get {
                    return this.columnPERC_ICMS_FRETE;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PERC_IRRFColumn {
                get {
                    return this.columnPERC_IRRF;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PERC_CSLLColumn {
                get {
                    return this.columnPERC_CSLL;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_FRETE_IPIColumn {
                get {
                    return this.columnVALOR_FRETE_IPI;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_FRETE_ICMSColumn {
                get {
                    return this.columnVALOR_FRETE_ICMS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_DESCONTO_ICMSColumn {
                get {
                    return this.columnVALOR_DESCONTO_ICMS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_ACRESCIMO_ICMSColumn {
                get {
                    return this.columnVALOR_ACRESCIMO_ICMS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_OUTRAS_DESPESASColumn {
                get {
                    return this.columnVALOR_OUTRAS_DESPESAS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_OUTRAS_DESPESAS_ICMSColumn {
                get {
                    return this.columnVALOR_OUTRAS_DESPESAS_ICMS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_CONTABILColumn {
                get {
                    return this.columnVALOR_CONTABIL;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PERC_INSSColumn {
                get {
                    return this.columnPERC_INSS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_INSSColumn {
                get {
                    return this.columnVALOR_INSS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn BASE_IRPJColumn {
                get {
                    return this.columnBASE_IRPJ;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_IRPJColumn {
                get {
                    return this.columnVALOR_IRPJ;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PERC_IRPJColumn {
                get {
                    return this.columnPERC_IRPJ;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_DESCONTO_ITEMColumn {
                get {
                    return this.columnVALOR_DESCONTO_ITEM;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_REDUCAO_BASE_ICMSColumn {
                get {
                    return this.columnVALOR_REDUCAO_BASE_ICMS;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_DESCONTO_IPIColumn {
                get {
                    return this.columnVALOR_DESCONTO_IPI;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PERC_MVA_STColumn {
                get {
                    return this.columnPERC_MVA_ST;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PERC_ICMS_SNColumn {
                get {
                    return this.columnPERC_ICMS_SN;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn BASE_ICMS_SNColumn {
                get {
                    return this.columnBASE_ICMS_SN;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_ICMS_SNColumn {
                get {
                    return this.columnVALOR_ICMS_SN;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn BASE_ICMS_ST_CALCColumn {
                get {
                    return this.columnBASE_ICMS_ST_CALC;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_ICMS_ST_CALCColumn {
                get {
                    return this.columnVALOR_ICMS_ST_CALC;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PROTOCOLO_STColumn {
                get {
                    return this.columnPROTOCOLO_ST;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PERC_MVA_ST_CALCColumn {
                get {
                    return this.columnPERC_MVA_ST_CALC;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PERC_ALIQUOTA_ST_CALCColumn {
                get {
                    return this.columnPERC_ALIQUOTA_ST_CALC;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn PERC_REDUCAO_MVAColumn {
                get {
                    return this.columnPERC_REDUCAO_MVA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.Data.DataColumn VALOR_SUFRAMAColumn {
                get {
                    return this.columnVALOR_SUFRAMA;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.ComponentModel.Browsable(false)]
            public int Count {
                get {
                    return this.Rows.Count;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public COML_NOTA_ITENSRow this[int index] {
                get {
                    return ((COML_NOTA_ITENSRow)(this.Rows[index]));
                }
            }
            
            public event COML_NOTA_ITENSRowChangeEventHandler COML_NOTA_ITENSRowChanging;
            
            public event COML_NOTA_ITENSRowChangeEventHandler COML_NOTA_ITENSRowChanged;
            
            public event COML_NOTA_ITENSRowChangeEventHandler COML_NOTA_ITENSRowDeleting;
            
            public event COML_NOTA_ITENSRowChangeEventHandler COML_NOTA_ITENSRowDeleted;
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void AddCOML_NOTA_ITENSRow(COML_NOTA_ITENSRow row) {
                this.Rows.Add(row);
            }
            
            /// <summary>
            /// The XML schema of the table: any content of the DataSet's schema, which is added to
            /// the set once, under its namespace.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public static global::System.Xml.Schema.XmlSchemaComplexType GetTypedTableSchema(global::System.Xml.Schema.XmlSchemaSet xs) {
                global::System.Xml.Schema.XmlSchemaComplexType type = new global::System.Xml.Schema.XmlSchemaComplexType();
                global::System.Xml.Schema.XmlSchemaSequence sequence = new global::System.Xml.Schema.XmlSchemaSequence();
                DataSet1 ds = new DataSet1();
                global::System.Xml.Schema.XmlSchemaAny any1 = new global::System.Xml.Schema.XmlSchemaAny();
                any1.Namespace = "http://www.w3.org/2001/XMLSchema";
                any1.MinOccurs = new decimal(0);
                any1.MaxOccurs = decimal.MaxValue;
                any1.ProcessContents = global::System.Xml.Schema.XmlSchemaContentProcessing.Lax;
                sequence.Items.Add(any1);
                global::System.Xml.Schema.XmlSchemaAny any2 = new global::System.Xml.Schema.XmlSchemaAny();
                any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1";
                any2.MinOccurs = new decimal(1);
                any2.ProcessContents = global::System.Xml.Schema.XmlSchemaContentProcessing.Lax;
                sequence.Items.Add(any2);
                global::System.Xml.Schema.XmlSchemaAttribute attribute1 = new global::System.Xml.Schema.XmlSchemaAttribute();
                attribute1.Name = "namespace";
                attribute1.FixedValue = ds.Namespace;
                type.Attributes.Add(attribute1);
                global::System.Xml.Schema.XmlSchemaAttribute attribute2 = new global::System.Xml.Schema.XmlSchemaAttribute();
                attribute2.Name = "tableTypeName";
                attribute2.FixedValue = "COML_NOTA_ITENSDataTable";
                type.Attributes.Add(attribute2);
                type.Particle = sequence;
                global::System.Xml.Schema.XmlSchema dsSchema = ds.GetSchemaSerializable();
                if (!xs.Contains(dsSchema.TargetNamespace)) {
                    xs.Add(dsSchema);
                }
                return type;
            }
            
        }
        
        public partial class COML_NOTARow : global::System.Data.DataRow {
            
            private COML_NOTADataTable tableCOML_NOTA;
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal COML_NOTARow(global::System.Data.DataRowBuilder rb) : 
                    base(rb) {
                this.tableCOML_NOTA = ((COML_NOTADataTable)(this.Table));
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal EMPRESA {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.EMPRESAColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.EMPRESAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal FILIAL {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.FILIALColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.FILIALColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal NOTA_FISCAL {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.NOTA_FISCALColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.NOTA_FISCALColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal SITUACAO {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.SITUACAOColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.SITUACAOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.DateTime DATA_CANC {
                get {
                    try {
                        return ((global::System.DateTime)(this[this.tableCOML_NOTA.DATA_CANCColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'DATA_CANC\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.DATA_CANCColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string MOTIVO_CANC {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.MOTIVO_CANCColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'MOTIVO_CANC\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.MOTIVO_CANCColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.DateTime EMISSAO {
                get {
                    return ((global::System.DateTime)(this[this.tableCOML_NOTA.EMISSAOColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.EMISSAOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal NAT_OPERACAO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.NAT_OPERACAOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'NAT_OPERACAO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.NAT_OPERACAOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string PEDIDO {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.PEDIDOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PEDIDO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.PEDIDOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal TIPO_NOTA {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.TIPO_NOTAColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.TIPO_NOTAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.DateTime EMBARQUE {
                get {
                    try {
                        return ((global::System.DateTime)(this[this.tableCOML_NOTA.EMBARQUEColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'EMBARQUE\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.EMBARQUEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal CARGA {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.CARGAColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'CARGA\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.CARGAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal DOLAR_FAT {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.DOLAR_FATColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'DOLAR_FAT\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.DOLAR_FATColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal NFF_DEVOLUCAO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.NFF_DEVOLUCAOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'NFF_DEVOLUCAO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.NFF_DEVOLUCAOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string PRAZOS {
                get {
                    return ((string)(this[this.tableCOML_NOTA.PRAZOSColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.PRAZOSColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_VENDA {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.VALOR_VENDAColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.VALOR_VENDAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal COBRANCA {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.COBRANCAColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.COBRANCAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_NOTA {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.VALOR_NOTAColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.VALOR_NOTAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string OBS {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.OBSColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'OBS\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.OBSColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal DESTINATARIO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.DESTINATARIOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'DESTINATARIO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.DESTINATARIOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal TRANSP {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.TRANSPColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'TRANSP\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.TRANSPColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VIA_TRANSPORTE {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.VIA_TRANSPORTEColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.VIA_TRANSPORTEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal QTDE_ESPECIE {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.QTDE_ESPECIEColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'QTDE_ESPECIE\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.QTDE_ESPECIEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string ESPECIE {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.ESPECIEColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'ESPECIE\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.ESPECIEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PESO_LIQUIDO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.PESO_LIQUIDOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PESO_LIQUIDO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.PESO_LIQUIDOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PESO_BRUTO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.PESO_BRUTOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PESO_BRUTO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.PESO_BRUTOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string FRETE {
                get {
                    return ((string)(this[this.tableCOML_NOTA.FRETEColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.FRETEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string ENTRADA_SAIDA {
                get {
                    return ((string)(this[this.tableCOML_NOTA.ENTRADA_SAIDAColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.ENTRADA_SAIDAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal COD_OBS {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.COD_OBSColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'COD_OBS\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.COD_OBSColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal SOS {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.SOSColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'SOS\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.SOSColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string DESCENDIO {
                get {
                    return ((string)(this[this.tableCOML_NOTA.DESCENDIOColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.DESCENDIOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal QTDE {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.QTDEColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.QTDEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal BASE_ICMS {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.BASE_ICMSColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.BASE_ICMSColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_ICMS {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.VALOR_ICMSColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.VALOR_ICMSColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal BASE_IPI {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.BASE_IPIColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.BASE_IPIColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_IPI {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.VALOR_IPIColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.VALOR_IPIColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_PIS {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.VALOR_PISColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.VALOR_PISColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_COFINS {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.VALOR_COFINSColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.VALOR_COFINSColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_IRRF {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.VALOR_IRRFColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.VALOR_IRRFColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_ISS {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.VALOR_ISSColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.VALOR_ISSColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string SERIE {
                get {
                    return ((string)(this[this.tableCOML_NOTA.SERIEColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.SERIEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_FRETE {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.VALOR_FRETEColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.VALOR_FRETEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal ACRESCIMO_DESCONTO {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.ACRESCIMO_DESCONTOColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.ACRESCIMO_DESCONTOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string DESC_NAT_OPERACAO {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.DESC_NAT_OPERACAOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'DESC_NAT_OPERACAO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.DESC_NAT_OPERACAOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal CFOP_SERVICO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.CFOP_SERVICOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'CFOP_SERVICO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.CFOP_SERVICOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string CFOP_DESC_SERVICO {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.CFOP_DESC_SERVICOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'CFOP_DESC_SERVICO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.CFOP_DESC_SERVICOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PAGAMENTO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.PAGAMENTOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PAGAMENTO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.PAGAMENTOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string IMPRESSA {
                get {
                    return ((string)(this[this.tableCOML_NOTA.IMPRESSAColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.IMPRESSAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal BASE_ISS {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.BASE_ISSColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.BASE_ISSColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PERC_COMISSAO {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.PERC_COMISSAOColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.PERC_COMISSAOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal NAT_OPERACAOSEQ {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.NAT_OPERACAOSEQColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'NAT_OPERACAOSEQ\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.NAT_OPERACAOSEQColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal CFOP_SERVICOSEQ {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.CFOP_SERVICOSEQColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'CFOP_SERVICOSEQ\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.CFOP_SERVICOSEQColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VLR_SERVICOS {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.VLR_SERVICOSColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VLR_SERVICOS\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.VLR_SERVICOSColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal CLIENTE {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.CLIENTEColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.CLIENTEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string DESTACA_ICMS {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.DESTACA_ICMSColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'DESTACA_ICMS\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.DESTACA_ICMSColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal ACRESCIMO {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.ACRESCIMOColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.ACRESCIMOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal DESCONTO {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.DESCONTOColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.DESCONTOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string NOTA_AVULSA {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.NOTA_AVULSAColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'NOTA_AVULSA\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.NOTA_AVULSAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string DEDUZ_IRRF {
                get {
                    return ((string)(this[this.tableCOML_NOTA.DEDUZ_IRRFColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.DEDUZ_IRRFColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal REPRES {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.REPRESColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'REPRES\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.REPRESColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PERC_COMISSAO_2 {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.PERC_COMISSAO_2Column]));
                }
                set {
                    this[this.tableCOML_NOTA.PERC_COMISSAO_2Column] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PERC_ICMS {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.PERC_ICMSColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.PERC_ICMSColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string ENDERECO_ENT {
                get {
                    return ((string)(this[this.tableCOML_NOTA.ENDERECO_ENTColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.ENDERECO_ENTColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string BAIRRO_ENT {
                get {
                    return ((string)(this[this.tableCOML_NOTA.BAIRRO_ENTColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.BAIRRO_ENTColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal CIDADE_ENT {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.CIDADE_ENTColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.CIDADE_ENTColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string CEP_ENT {
                get {
                    return ((string)(this[this.tableCOML_NOTA.CEP_ENTColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.CEP_ENTColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PERC_REDUCAO_BASE_ICMS {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.PERC_REDUCAO_BASE_ICMSColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.PERC_REDUCAO_BASE_ICMSColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PERC_DESCONTO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.PERC_DESCONTOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PERC_DESCONTO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.PERC_DESCONTOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string MARCA {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.MARCAColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'MARCA\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.MARCAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string NUMERO {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.NUMEROColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'NUMERO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.NUMEROColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.DateTime DATA_SAIDA {
                get {
                    try {
                        return ((global::System.DateTime)(this[this.tableCOML_NOTA.DATA_SAIDAColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'DATA_SAIDA\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.DATA_SAIDAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal ROMANEIO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.ROMANEIOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'ROMANEIO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.ROMANEIOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PRE_NOTA {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.PRE_NOTAColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PRE_NOTA\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.PRE_NOTAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string CAMBAM {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.CAMBAMColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'CAMBAM\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.CAMBAMColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal LOGIN {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.LOGINColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.LOGINColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal BASE_ICMS_SUBSTITUTO {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.BASE_ICMS_SUBSTITUTOColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.BASE_ICMS_SUBSTITUTOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_ICMS_SUBSTITUTO {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.VALOR_ICMS_SUBSTITUTOColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.VALOR_ICMS_SUBSTITUTOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string PRAZO_PRE_NOTA {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.PRAZO_PRE_NOTAColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PRAZO_PRE_NOTA\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.PRAZO_PRE_NOTAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PERC_ICMS_FRETE {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.PERC_ICMS_FRETEColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.PERC_ICMS_FRETEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_ICMS_FRETE {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.VALOR_ICMS_FRETEColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.VALOR_ICMS_FRETEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal NUMERO_FORMULARIO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.NUMERO_FORMULARIOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'NUMERO_FORMULARIO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.NUMERO_FORMULARIOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal ESCRITA_FISCAL {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.ESCRITA_FISCALColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'ESCRITA_FISCAL\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.ESCRITA_FISCALColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal OUTRAS_DESPESAS {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.OUTRAS_DESPESASColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.OUTRAS_DESPESASColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal LOTE_CONTABIL {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.LOTE_CONTABILColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'LOTE_CONTABIL\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.LOTE_CONTABILColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string REGISTRO_FRETE_ISENTO {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.REGISTRO_FRETE_ISENTOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'REGISTRO_FRETE_ISENTO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.REGISTRO_FRETE_ISENTOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string MOTORISTA {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.MOTORISTAColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'MOTORISTA\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.MOTORISTAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string PLACA {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.PLACAColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PLACA\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.PLACAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal TIPO_CONSUMIDOR {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.TIPO_CONSUMIDORColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.TIPO_CONSUMIDORColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string RETEM_ISS {
                get {
                    return ((string)(this[this.tableCOML_NOTA.RETEM_ISSColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.RETEM_ISSColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal FILIAL_LOTE {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.FILIAL_LOTEColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'FILIAL_LOTE\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.FILIAL_LOTEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal MANIFESTO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.MANIFESTOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'MANIFESTO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.MANIFESTOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal FILIAL_MANIFESTO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.FILIAL_MANIFESTOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'FILIAL_MANIFESTO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.FILIAL_MANIFESTOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string CUPOM_FISCAL {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.CUPOM_FISCALColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'CUPOM_FISCAL\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.CUPOM_FISCALColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal FILIAL_PEDIDO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.FILIAL_PEDIDOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'FILIAL_PEDIDO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.FILIAL_PEDIDOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string BOLETO_IMPRESSO {
                get {
                    return ((string)(this[this.tableCOML_NOTA.BOLETO_IMPRESSOColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.BOLETO_IMPRESSOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.DateTime DATA_SISTEMA {
                get {
                    return ((global::System.DateTime)(this[this.tableCOML_NOTA.DATA_SISTEMAColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.DATA_SISTEMAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal FILIAL_CARGA {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.FILIAL_CARGAColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'FILIAL_CARGA\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.FILIAL_CARGAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal TITULO_FRETE {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.TITULO_FRETEColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'TITULO_FRETE\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.TITULO_FRETEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal FORMA_PAGTO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.FORMA_PAGTOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'FORMA_PAGTO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.FORMA_PAGTOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal SUPERVISOR {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.SUPERVISORColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'SUPERVISOR\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.SUPERVISORColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal TITULO_PADRAO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.TITULO_PADRAOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'TITULO_PADRAO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.TITULO_PADRAOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string NOTA_PARCIAL {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.NOTA_PARCIALColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'NOTA_PARCIAL\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.NOTA_PARCIALColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal USUARIO_CANC {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.USUARIO_CANCColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'USUARIO_CANC\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.USUARIO_CANCColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string OBS_SERVICO {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.OBS_SERVICOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'OBS_SERVICO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.OBS_SERVICOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string ORDEM_COMPRA {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.ORDEM_COMPRAColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'ORDEM_COMPRA\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.ORDEM_COMPRAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VENDEDOR_EXTERNO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.VENDEDOR_EXTERNOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VENDEDOR_EXTERNO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.VENDEDOR_EXTERNOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PERC_COMISSAO_EXTERNO_FAT {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.PERC_COMISSAO_EXTERNO_FATColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.PERC_COMISSAO_EXTERNO_FATColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PERC_COMISSAO_EXTERNO_LIQ {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.PERC_COMISSAO_EXTERNO_LIQColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.PERC_COMISSAO_EXTERNO_LIQColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_ICMS_DIFERIDO {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.VALOR_ICMS_DIFERIDOColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.VALOR_ICMS_DIFERIDOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal KM {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.KMColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'KM\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.KMColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal USUARIO_DESCONTO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.USUARIO_DESCONTOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'USUARIO_DESCONTO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.USUARIO_DESCONTOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_FRETE_DISCRIMINADO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.VALOR_FRETE_DISCRIMINADOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_FRETE_DISCRIMINADO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.VALOR_FRETE_DISCRIMINADOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.DateTime DATA_VISTO_EXPEDICAO {
                get {
                    try {
                        return ((global::System.DateTime)(this[this.tableCOML_NOTA.DATA_VISTO_EXPEDICAOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'DATA_VISTO_EXPEDICAO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.DATA_VISTO_EXPEDICAOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal LOGIN_VISTO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.LOGIN_VISTOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'LOGIN_VISTO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.LOGIN_VISTOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string COMPRADOR {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.COMPRADORColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'COMPRADOR\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.COMPRADORColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal TAXA_FINANCEIRA {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.TAXA_FINANCEIRAColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'TAXA_FINANCEIRA\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.TAXA_FINANCEIRAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.DateTime LIB_CREDITO {
                get {
                    try {
                        return ((global::System.DateTime)(this[this.tableCOML_NOTA.LIB_CREDITOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'LIB_CREDITO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.LIB_CREDITOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal LOGIN_CREDITO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.LOGIN_CREDITOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'LOGIN_CREDITO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.LOGIN_CREDITOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal COD_OBS_AUX {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.COD_OBS_AUXColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'COD_OBS_AUX\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.COD_OBS_AUXColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string IMPRIME_ENDERECO_ENTREGA {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.IMPRIME_ENDERECO_ENTREGAColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'IMPRIME_ENDERECO_ENTREGA\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.IMPRIME_ENDERECO_ENTREGAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string REPLICAR_REGISTRO {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.REPLICAR_REGISTROColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'REPLICAR_REGISTRO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.REPLICAR_REGISTROColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_SUFRAMA {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.VALOR_SUFRAMAColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_SUFRAMA\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.VALOR_SUFRAMAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string CPF_CNPJ_CONSUMIDOR {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.CPF_CNPJ_CONSUMIDORColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'CPF_CNPJ_CONSUMIDOR\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.CPF_CNPJ_CONSUMIDORColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.DateTime LIB_COMERCIAL {
                get {
                    try {
                        return ((global::System.DateTime)(this[this.tableCOML_NOTA.LIB_COMERCIALColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'LIB_COMERCIAL\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.LIB_COMERCIALColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal LOGIN_COMERCIAL {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.LOGIN_COMERCIALColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'LOGIN_COMERCIAL\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.LOGIN_COMERCIALColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string INSCRICAO_CONSUMIDOR {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.INSCRICAO_CONSUMIDORColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'INSCRICAO_CONSUMIDOR\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.INSCRICAO_CONSUMIDORColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string NF_COMPLEMENTAR {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.NF_COMPLEMENTARColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'NF_COMPLEMENTAR\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.NF_COMPLEMENTARColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal TIPO_DESCRICAO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.TIPO_DESCRICAOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'TIPO_DESCRICAO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.TIPO_DESCRICAOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal TIPO_PESO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.TIPO_PESOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'TIPO_PESO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.TIPO_PESOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string LOG_CANCTO {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.LOG_CANCTOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'LOG_CANCTO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.LOG_CANCTOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal NUMERO_NSU {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.NUMERO_NSUColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'NUMERO_NSU\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.NUMERO_NSUColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.DateTime DATA_NSU {
                get {
                    try {
                        return ((global::System.DateTime)(this[this.tableCOML_NOTA.DATA_NSUColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'DATA_NSU\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.DATA_NSUColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string UF_CONSUMIDOR {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.UF_CONSUMIDORColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'UF_CONSUMIDOR\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.UF_CONSUMIDORColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string GERAR_ESCRITA_FISCAL {
                get {
                    return ((string)(this[this.tableCOML_NOTA.GERAR_ESCRITA_FISCALColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.GERAR_ESCRITA_FISCALColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_SISCOMEX {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.VALOR_SISCOMEXColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_SISCOMEX\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.VALOR_SISCOMEXColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_IPI_FRETE {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.VALOR_IPI_FRETEColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_IPI_FRETE\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.VALOR_IPI_FRETEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PERC_IPI_FRETE {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.PERC_IPI_FRETEColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PERC_IPI_FRETE\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.PERC_IPI_FRETEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal LOTE_CANCTO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.LOTE_CANCTOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'LOTE_CANCTO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.LOTE_CANCTOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal FILIAL_LOTE_CANCTO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.FILIAL_LOTE_CANCTOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'FILIAL_LOTE_CANCTO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.FILIAL_LOTE_CANCTOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_RETIDO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.VALOR_RETIDOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_RETIDO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.VALOR_RETIDOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal CFOP_ST {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.CFOP_STColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'CFOP_ST\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.CFOP_STColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string CFOP_DESC_ST {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.CFOP_DESC_STColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'CFOP_DESC_ST\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.CFOP_DESC_STColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal CFOP_STSEQ {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.CFOP_STSEQColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'CFOP_STSEQ\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.CFOP_STSEQColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string BASE_CALCULO_MANUAL {
                get {
                    return ((string)(this[this.tableCOML_NOTA.BASE_CALCULO_MANUALColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.BASE_CALCULO_MANUALColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PERC_ICMS_SIMPLES_NACIONAL {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA.PERC_ICMS_SIMPLES_NACIONALColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.PERC_ICMS_SIMPLES_NACIONALColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string TIPO_SOS {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.TIPO_SOSColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'TIPO_SOS\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.TIPO_SOSColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal COD_ISSQN_MUNICIPIO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.COD_ISSQN_MUNICIPIOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'COD_ISSQN_MUNICIPIO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.COD_ISSQN_MUNICIPIOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string COD_ISSQN {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.COD_ISSQNColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'COD_ISSQN\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.COD_ISSQNColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_SEGURO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.VALOR_SEGUROColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_SEGURO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.VALOR_SEGUROColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string CHAVE_NFE {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.CHAVE_NFEColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'CHAVE_NFE\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.CHAVE_NFEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string RECIBO_NFE {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.RECIBO_NFEColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'RECIBO_NFE\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.RECIBO_NFEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string XML_NFE {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.XML_NFEColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'XML_NFE\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.XML_NFEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal BASE_ICMS_ITEM {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.BASE_ICMS_ITEMColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'BASE_ICMS_ITEM\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.BASE_ICMS_ITEMColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal BASE_IPI_ITEM {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.BASE_IPI_ITEMColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'BASE_IPI_ITEM\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.BASE_IPI_ITEMColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_ICMS_ITEM {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.VALOR_ICMS_ITEMColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_ICMS_ITEM\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.VALOR_ICMS_ITEMColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_IPI_ITEM {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.VALOR_IPI_ITEMColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_IPI_ITEM\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.VALOR_IPI_ITEMColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public byte[] CODIGO_BARRAS_NFE {
                get {
                    try {
                        return ((byte[])(this[this.tableCOML_NOTA.CODIGO_BARRAS_NFEColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'CODIGO_BARRAS_NFE\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.CODIGO_BARRAS_NFEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string NFE_AUTORIZADA {
                get {
                    return ((string)(this[this.tableCOML_NOTA.NFE_AUTORIZADAColumn]));
                }
                set {
                    this[this.tableCOML_NOTA.NFE_AUTORIZADAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string NOME_CERTIFICADO_NFE {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.NOME_CERTIFICADO_NFEColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'NOME_CERTIFICADO_NFE\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.NOME_CERTIFICADO_NFEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string PROTOCOLO_NFE {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.PROTOCOLO_NFEColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PROTOCOLO_NFE\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.PROTOCOLO_NFEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string XML_PROTOCOLO_NFE {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.XML_PROTOCOLO_NFEColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'XML_PROTOCOLO_NFE\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.XML_PROTOCOLO_NFEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string RETEM_ST {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.RETEM_STColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'RETEM_ST\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.RETEM_STColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.DateTime DATA_HORA_IMPRESSAO {
                get {
                    try {
                        return ((global::System.DateTime)(this[this.tableCOML_NOTA.DATA_HORA_IMPRESSAOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'DATA_HORA_IMPRESSAO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.DATA_HORA_IMPRESSAOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string MODELO {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.MODELOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'MODELO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.MODELOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal COMPLEMENTO_REF_NF {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.COMPLEMENTO_REF_NFColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'COMPLEMENTO_REF_NF\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.COMPLEMENTO_REF_NFColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string NF_INUTILIZADA {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.NF_INUTILIZADAColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'NF_INUTILIZADA\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.NF_INUTILIZADAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.DateTime NF_INUTILIZADA_DATA {
                get {
                    try {
                        return ((global::System.DateTime)(this[this.tableCOML_NOTA.NF_INUTILIZADA_DATAColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'NF_INUTILIZADA_DATA\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.NF_INUTILIZADA_DATAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string LOG_OLD {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.LOG_OLDColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'LOG_OLD\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.LOG_OLDColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PERC_ICMS_EXIBIDO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.PERC_ICMS_EXIBIDOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PERC_ICMS_EXIBIDO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.PERC_ICMS_EXIBIDOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal BASE_ICMS_EXIBIDO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.BASE_ICMS_EXIBIDOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'BASE_ICMS_EXIBIDO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.BASE_ICMS_EXIBIDOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_ICMS_EXIBIDO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.VALOR_ICMS_EXIBIDOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_ICMS_EXIBIDO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.VALOR_ICMS_EXIBIDOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal BANCO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.BANCOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'BANCO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.BANCOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string XML_CANCELAMENTO {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.XML_CANCELAMENTOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'XML_CANCELAMENTO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.XML_CANCELAMENTOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.DateTime DATA_RETORNO_CANCTO_NFE {
                get {
                    try {
                        return ((global::System.DateTime)(this[this.tableCOML_NOTA.DATA_RETORNO_CANCTO_NFEColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'DATA_RETORNO_CANCTO_NFE\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.DATA_RETORNO_CANCTO_NFEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal NUMERO_CONTROLE {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.NUMERO_CONTROLEColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'NUMERO_CONTROLE\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.NUMERO_CONTROLEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PROGRAMA_ORIGEM {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.PROGRAMA_ORIGEMColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PROGRAMA_ORIGEM\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.PROGRAMA_ORIGEMColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PERC_INSS {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.PERC_INSSColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PERC_INSS\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.PERC_INSSColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_INSS {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.VALOR_INSSColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_INSS\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.VALOR_INSSColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal TIPO_CALCULO_PESO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.TIPO_CALCULO_PESOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'TIPO_CALCULO_PESO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.TIPO_CALCULO_PESOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal LOTE_CONTROLE {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.LOTE_CONTROLEColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'LOTE_CONTROLE\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.LOTE_CONTROLEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_DESC_SERVICO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.VALOR_DESC_SERVICOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_DESC_SERVICO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.VALOR_DESC_SERVICOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_DESC_PRODUTO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.VALOR_DESC_PRODUTOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_DESC_PRODUTO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.VALOR_DESC_PRODUTOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_ITEM_SERVICO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.VALOR_ITEM_SERVICOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_ITEM_SERVICO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.VALOR_ITEM_SERVICOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_ITEM_PRODUTO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.VALOR_ITEM_PRODUTOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_ITEM_PRODUTO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.VALOR_ITEM_PRODUTOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_BASE_FINANCEIRO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.VALOR_BASE_FINANCEIROColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_BASE_FINANCEIRO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.VALOR_BASE_FINANCEIROColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal LOTE_SINAL {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.LOTE_SINALColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'LOTE_SINAL\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.LOTE_SINALColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.DateTime EMISSAO_SINAL {
                get {
                    try {
                        return ((global::System.DateTime)(this[this.tableCOML_NOTA.EMISSAO_SINALColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'EMISSAO_SINAL\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.EMISSAO_SINALColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PERC_RETENCAO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA.PERC_RETENCAOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PERC_RETENCAO\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.PERC_RETENCAOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string OPTANTE_SIMPLES {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA.OPTANTE_SIMPLESColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'OPTANTE_SIMPLES\' in table \'COML_NOTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA.OPTANTE_SIMPLESColumn] = value;
                }
            }
            
        }
        
        public partial class SIST_EMPRESARow {
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsLOGOTIPONull() {
                return this.IsNull(this.tableSIST_EMPRESA.LOGOTIPOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetLOGOTIPONull() {
                this[this.tableSIST_EMPRESA.LOGOTIPOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsCPF_RESPONSAVELNull() {
                return this.IsNull(this.tableSIST_EMPRESA.CPF_RESPONSAVELColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetCPF_RESPONSAVELNull() {
                this[this.tableSIST_EMPRESA.CPF_RESPONSAVELColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsNUMERONull() {
                return this.IsNull(this.tableSIST_EMPRESA.NUMEROColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetNUMERONull() {
                this[this.tableSIST_EMPRESA.NUMEROColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsCELULARNull() {
                return this.IsNull(this.tableSIST_EMPRESA.CELULARColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetCELULARNull() {
                this[this.tableSIST_EMPRESA.CELULARColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsDATA_LIMITENull() {
                return this.IsNull(this.tableSIST_EMPRESA.DATA_LIMITEColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetDATA_LIMITENull() {
                this[this.tableSIST_EMPRESA.DATA_LIMITEColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsDATA_LIBERACAONull() {
                return this.IsNull(this.tableSIST_EMPRESA.DATA_LIBERACAOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetDATA_LIBERACAONull() {
                this[this.tableSIST_EMPRESA.DATA_LIBERACAOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsSENHA_ACESSONull() {
                return this.IsNull(this.tableSIST_EMPRESA.SENHA_ACESSOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetSENHA_ACESSONull() {
                this[this.tableSIST_EMPRESA.SENHA_ACESSOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsCODIGO_EANNull() {
                return this.IsNull(this.tableSIST_EMPRESA.CODIGO_EANColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetCODIGO_EANNull() {
                this[this.tableSIST_EMPRESA.CODIGO_EANColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsCODIGO_ATIVIDADE_IBGENull() {
                return this.IsNull(this.tableSIST_EMPRESA.CODIGO_ATIVIDADE_IBGEColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetCODIGO_ATIVIDADE_IBGENull() {
                this[this.tableSIST_EMPRESA.CODIGO_ATIVIDADE_IBGEColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsCOMPLEMENTONull() {
                return this.IsNull(this.tableSIST_EMPRESA.COMPLEMENTOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetCOMPLEMENTONull() {
                this[this.tableSIST_EMPRESA.COMPLEMENTOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsDATA_ATUALIZACAONull() {
                return this.IsNull(this.tableSIST_EMPRESA.DATA_ATUALIZACAOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetDATA_ATUALIZACAONull() {
                this[this.tableSIST_EMPRESA.DATA_ATUALIZACAOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsDDD_FONENull() {
                return this.IsNull(this.tableSIST_EMPRESA.DDD_FONEColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetDDD_FONENull() {
                this[this.tableSIST_EMPRESA.DDD_FONEColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsDDD_CELULARNull() {
                return this.IsNull(this.tableSIST_EMPRESA.DDD_CELULARColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetDDD_CELULARNull() {
                this[this.tableSIST_EMPRESA.DDD_CELULARColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsPORTE_EMPRESANull() {
                return this.IsNull(this.tableSIST_EMPRESA.PORTE_EMPRESAColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetPORTE_EMPRESANull() {
                this[this.tableSIST_EMPRESA.PORTE_EMPRESAColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsDDD_FAXNull() {
                return this.IsNull(this.tableSIST_EMPRESA.DDD_FAXColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetDDD_FAXNull() {
                this[this.tableSIST_EMPRESA.DDD_FAXColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsFAXNull() {
                return this.IsNull(this.tableSIST_EMPRESA.FAXColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetFAXNull() {
                this[this.tableSIST_EMPRESA.FAXColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsPROG_ATIVIDADENull() {
                return this.IsNull(this.tableSIST_EMPRESA.PROG_ATIVIDADEColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetPROG_ATIVIDADENull() {
                this[this.tableSIST_EMPRESA.PROG_ATIVIDADEColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsRESPONSAVEL_FINANCEIRONull() {
                return this.IsNull(this.tableSIST_EMPRESA.RESPONSAVEL_FINANCEIROColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetRESPONSAVEL_FINANCEIRONull() {
                this[this.tableSIST_EMPRESA.RESPONSAVEL_FINANCEIROColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsARQUIVO_LOGONull() {
                return this.IsNull(this.tableSIST_EMPRESA.ARQUIVO_LOGOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetARQUIVO_LOGONull() {
                this[this.tableSIST_EMPRESA.ARQUIVO_LOGOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsNFE_TIPO_AMBIENTENull() {
                return this.IsNull(this.tableSIST_EMPRESA.NFE_TIPO_AMBIENTEColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetNFE_TIPO_AMBIENTENull() {
                this[this.tableSIST_EMPRESA.NFE_TIPO_AMBIENTEColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsNFE_CERTIFICADONull() {
                return this.IsNull(this.tableSIST_EMPRESA.NFE_CERTIFICADOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetNFE_CERTIFICADONull() {
                this[this.tableSIST_EMPRESA.NFE_CERTIFICADOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsNFE_SIGLA_WSNull() {
                return this.IsNull(this.tableSIST_EMPRESA.NFE_SIGLA_WSColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetNFE_SIGLA_WSNull() {
                this[this.tableSIST_EMPRESA.NFE_SIGLA_WSColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsNFE_ESTADONull() {
                return this.IsNull(this.tableSIST_EMPRESA.NFE_ESTADOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetNFE_ESTADONull() {
                this[this.tableSIST_EMPRESA.NFE_ESTADOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsNFE_PROXYNull() {
                return this.IsNull(this.tableSIST_EMPRESA.NFE_PROXYColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetNFE_PROXYNull() {
                this[this.tableSIST_EMPRESA.NFE_PROXYColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsNFE_USUARIO_PROXYNull() {
                return this.IsNull(this.tableSIST_EMPRESA.NFE_USUARIO_PROXYColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetNFE_USUARIO_PROXYNull() {
                this[this.tableSIST_EMPRESA.NFE_USUARIO_PROXYColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsNFE_SENHA_PROXYNull() {
                return this.IsNull(this.tableSIST_EMPRESA.NFE_SENHA_PROXYColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetNFE_SENHA_PROXYNull() {
                this[this.tableSIST_EMPRESA.NFE_SENHA_PROXYColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsNFE_LICENCA_BIBLIOTECANull() {
                return this.IsNull(this.tableSIST_EMPRESA.NFE_LICENCA_BIBLIOTECAColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetNFE_LICENCA_BIBLIOTECANull() {
                this[this.tableSIST_EMPRESA.NFE_LICENCA_BIBLIOTECAColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsCOD_ISSQNNull() {
                return this.IsNull(this.tableSIST_EMPRESA.COD_ISSQNColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetCOD_ISSQNNull() {
                this[this.tableSIST_EMPRESA.COD_ISSQNColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public COML_NOTARow[] GetCOML_NOTARows() {
                if ((this.Table.ChildRelations["COML_NOTA_FK1990448222420"] == null)) {
                    return new COML_NOTARow[0];
                }
                else {
                    return ((COML_NOTARow[])(base.GetChildRows(this.Table.ChildRelations["COML_NOTA_FK1990448222420"])));
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public COML_NOTA_ITENSRow[] GetCOML_NOTA_ITENSRows() {
                if ((this.Table.ChildRelations["COML_NOTA_ITE_FK1990449437150"] == null)) {
                    return new COML_NOTA_ITENSRow[0];
                }
                else {
                    return ((COML_NOTA_ITENSRow[])(base.GetChildRows(this.Table.ChildRelations["COML_NOTA_ITE_FK1990449437150"])));
                }
            }
            
        }
        
        /// <summary>Represents strongly named DataRow class.</summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")]
        public partial class SIST_CORRENTISTARow : global::System.Data.DataRow {
            
            private SIST_CORRENTISTADataTable tableSIST_CORRENTISTA;
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal SIST_CORRENTISTARow(global::System.Data.DataRowBuilder rb) : 
                    base(rb) {
                this.tableSIST_CORRENTISTA = ((SIST_CORRENTISTADataTable)(this.Table));
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string CPF_CNPJ {
                get {
                    try {
                        return ((string)(this[this.tableSIST_CORRENTISTA.CPF_CNPJColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'CPF_CNPJ\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.CPF_CNPJColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string NOME {
                get {
                    try {
                        return ((string)(this[this.tableSIST_CORRENTISTA.NOMEColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'NOME\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.NOMEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string ENDERECO {
                get {
                    try {
                        return ((string)(this[this.tableSIST_CORRENTISTA.ENDERECOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'ENDERECO\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.ENDERECOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string BAIRRO {
                get {
                    try {
                        return ((string)(this[this.tableSIST_CORRENTISTA.BAIRROColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'BAIRRO\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.BAIRROColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal CIDADE {
                get {
                    try {
                        return ((decimal)(this[this.tableSIST_CORRENTISTA.CIDADEColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'CIDADE\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.CIDADEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string CEP {
                get {
                    try {
                        return ((string)(this[this.tableSIST_CORRENTISTA.CEPColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'CEP\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.CEPColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string FONE {
                get {
                    try {
                        return ((string)(this[this.tableSIST_CORRENTISTA.FONEColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'FONE\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.FONEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string CELULAR {
                get {
                    try {
                        return ((string)(this[this.tableSIST_CORRENTISTA.CELULARColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'CELULAR\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.CELULARColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string FAX {
                get {
                    try {
                        return ((string)(this[this.tableSIST_CORRENTISTA.FAXColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'FAX\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.FAXColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string E_MAIL {
                get {
                    try {
                        return ((string)(this[this.tableSIST_CORRENTISTA.E_MAILColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'E_MAIL\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.E_MAILColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal BANCO {
                get {
                    try {
                        return ((decimal)(this[this.tableSIST_CORRENTISTA.BANCOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'BANCO\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.BANCOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string AGENCIA {
                get {
                    try {
                        return ((string)(this[this.tableSIST_CORRENTISTA.AGENCIAColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'AGENCIA\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.AGENCIAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string CONTA {
                get {
                    try {
                        return ((string)(this[this.tableSIST_CORRENTISTA.CONTAColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'CONTA\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.CONTAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string OBS {
                get {
                    try {
                        return ((string)(this[this.tableSIST_CORRENTISTA.OBSColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'OBS\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.OBSColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string INSC_ESTADUAL {
                get {
                    try {
                        return ((string)(this[this.tableSIST_CORRENTISTA.INSC_ESTADUALColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'INSC_ESTADUAL\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.INSC_ESTADUALColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string BLOQUEADO {
                get {
                    try {
                        return ((string)(this[this.tableSIST_CORRENTISTA.BLOQUEADOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'BLOQUEADO\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.BLOQUEADOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.DateTime BAIXA {
                get {
                    try {
                        return ((global::System.DateTime)(this[this.tableSIST_CORRENTISTA.BAIXAColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'BAIXA\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.BAIXAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.DateTime DATA_CADASTRO {
                get {
                    try {
                        return ((global::System.DateTime)(this[this.tableSIST_CORRENTISTA.DATA_CADASTROColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'DATA_CADASTRO\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.DATA_CADASTROColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string HOME_PAGE {
                get {
                    try {
                        return ((string)(this[this.tableSIST_CORRENTISTA.HOME_PAGEColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'HOME_PAGE\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.HOME_PAGEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string NOME_FANTASIA {
                get {
                    try {
                        return ((string)(this[this.tableSIST_CORRENTISTA.NOME_FANTASIAColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'NOME_FANTASIA\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.NOME_FANTASIAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string DIGITO_CONTA {
                get {
                    try {
                        return ((string)(this[this.tableSIST_CORRENTISTA.DIGITO_CONTAColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'DIGITO_CONTA\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.DIGITO_CONTAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string DIGITO_AGENCIA {
                get {
                    try {
                        return ((string)(this[this.tableSIST_CORRENTISTA.DIGITO_AGENCIAColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'DIGITO_AGENCIA\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.DIGITO_AGENCIAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal GRUPO_ECONOMICO {
                get {
                    try {
                        return ((decimal)(this[this.tableSIST_CORRENTISTA.GRUPO_ECONOMICOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'GRUPO_ECONOMICO\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.GRUPO_ECONOMICOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal CODIGO {
                get {
                    return ((decimal)(this[this.tableSIST_CORRENTISTA.CODIGOColumn]));
                }
                set {
                    this[this.tableSIST_CORRENTISTA.CODIGOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal CODIGO_TEMP {
                get {
                    try {
                        return ((decimal)(this[this.tableSIST_CORRENTISTA.CODIGO_TEMPColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'CODIGO_TEMP\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.CODIGO_TEMPColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string PESSOA_CONTATO {
                get {
                    try {
                        return ((string)(this[this.tableSIST_CORRENTISTA.PESSOA_CONTATOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PESSOA_CONTATO\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.PESSOA_CONTATOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string MOTIVO_BLOQUEIO {
                get {
                    try {
                        return ((string)(this[this.tableSIST_CORRENTISTA.MOTIVO_BLOQUEIOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'MOTIVO_BLOQUEIO\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.MOTIVO_BLOQUEIOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.DateTime DATA_BLOQUEIO {
                get {
                    try {
                        return ((global::System.DateTime)(this[this.tableSIST_CORRENTISTA.DATA_BLOQUEIOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'DATA_BLOQUEIO\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.DATA_BLOQUEIOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal USUARIO_BLOQUEIO {
                get {
                    try {
                        return ((decimal)(this[this.tableSIST_CORRENTISTA.USUARIO_BLOQUEIOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'USUARIO_BLOQUEIO\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.USUARIO_BLOQUEIOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string NUMERO {
                get {
                    try {
                        return ((string)(this[this.tableSIST_CORRENTISTA.NUMEROColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'NUMERO\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.NUMEROColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string COMPLEMENTO {
                get {
                    try {
                        return ((string)(this[this.tableSIST_CORRENTISTA.COMPLEMENTOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'COMPLEMENTO\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.COMPLEMENTOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal INSC_MUNICIPAL {
                get {
                    try {
                        return ((decimal)(this[this.tableSIST_CORRENTISTA.INSC_MUNICIPALColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'INSC_MUNICIPAL\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.INSC_MUNICIPALColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal DDD_CELULAR {
                get {
                    try {
                        return ((decimal)(this[this.tableSIST_CORRENTISTA.DDD_CELULARColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'DDD_CELULAR\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.DDD_CELULARColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal DDD_FAX {
                get {
                    try {
                        return ((decimal)(this[this.tableSIST_CORRENTISTA.DDD_FAXColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'DDD_FAX\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.DDD_FAXColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal DDD_FONE {
                get {
                    try {
                        return ((decimal)(this[this.tableSIST_CORRENTISTA.DDD_FONEColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'DDD_FONE\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.DDD_FONEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string FONE_2 {
                get {
                    try {
                        return ((string)(this[this.tableSIST_CORRENTISTA.FONE_2Column]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'FONE_2\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.FONE_2Column] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal DDD_FONE_2 {
                get {
                    try {
                        return ((decimal)(this[this.tableSIST_CORRENTISTA.DDD_FONE_2Column]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'DDD_FONE_2\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.DDD_FONE_2Column] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal LOGIN {
                get {
                    try {
                        return ((decimal)(this[this.tableSIST_CORRENTISTA.LOGINColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'LOGIN\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.LOGINColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string NOME_TITULO_CONTA {
                get {
                    try {
                        return ((string)(this[this.tableSIST_CORRENTISTA.NOME_TITULO_CONTAColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'NOME_TITULO_CONTA\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.NOME_TITULO_CONTAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string CAIXA_POSTAL {
                get {
                    try {
                        return ((string)(this[this.tableSIST_CORRENTISTA.CAIXA_POSTALColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'CAIXA_POSTAL\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.CAIXA_POSTALColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string RG {
                get {
                    try {
                        return ((string)(this[this.tableSIST_CORRENTISTA.RGColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'RG\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.RGColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal COMISSAO {
                get {
                    try {
                        return ((decimal)(this[this.tableSIST_CORRENTISTA.COMISSAOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'COMISSAO\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.COMISSAOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string REPLICAR_REGISTRO {
                get {
                    try {
                        return ((string)(this[this.tableSIST_CORRENTISTA.REPLICAR_REGISTROColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'REPLICAR_REGISTRO\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.REPLICAR_REGISTROColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal CODIGO_ENDERECO {
                get {
                    try {
                        return ((decimal)(this[this.tableSIST_CORRENTISTA.CODIGO_ENDERECOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'CODIGO_ENDERECO\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.CODIGO_ENDERECOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string LOCAL_COBRANCA {
                get {
                    try {
                        return ((string)(this[this.tableSIST_CORRENTISTA.LOCAL_COBRANCAColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'LOCAL_COBRANCA\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.LOCAL_COBRANCAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string AVALISTA {
                get {
                    try {
                        return ((string)(this[this.tableSIST_CORRENTISTA.AVALISTAColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'AVALISTA\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.AVALISTAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal USUARIO_CADASTRO {
                get {
                    try {
                        return ((decimal)(this[this.tableSIST_CORRENTISTA.USUARIO_CADASTROColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'USUARIO_CADASTRO\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.USUARIO_CADASTROColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.DateTime DATA_ALTERACAO {
                get {
                    try {
                        return ((global::System.DateTime)(this[this.tableSIST_CORRENTISTA.DATA_ALTERACAOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'DATA_ALTERACAO\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.DATA_ALTERACAOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string OPTANTE_SIMPLES {
                get {
                    try {
                        return ((string)(this[this.tableSIST_CORRENTISTA.OPTANTE_SIMPLESColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'OPTANTE_SIMPLES\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.OPTANTE_SIMPLESColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal BANCO_2 {
                get {
                    try {
                        return ((decimal)(this[this.tableSIST_CORRENTISTA.BANCO_2Column]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'BANCO_2\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.BANCO_2Column] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string AGENCIA_2 {
                get {
                    try {
                        return ((string)(this[this.tableSIST_CORRENTISTA.AGENCIA_2Column]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'AGENCIA_2\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.AGENCIA_2Column] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string DIGITO_AGENCIA_2 {
                get {
                    try {
                        return ((string)(this[this.tableSIST_CORRENTISTA.DIGITO_AGENCIA_2Column]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'DIGITO_AGENCIA_2\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.DIGITO_AGENCIA_2Column] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string CONTA_2 {
                get {
                    try {
                        return ((string)(this[this.tableSIST_CORRENTISTA.CONTA_2Column]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'CONTA_2\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.CONTA_2Column] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string DIGITO_CONTA_2 {
                get {
                    try {
                        return ((string)(this[this.tableSIST_CORRENTISTA.DIGITO_CONTA_2Column]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'DIGITO_CONTA_2\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.DIGITO_CONTA_2Column] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string NOME_TITULAR_CONTA_2 {
                get {
                    try {
                        return ((string)(this[this.tableSIST_CORRENTISTA.NOME_TITULAR_CONTA_2Column]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'NOME_TITULAR_CONTA_2\' in table \'SIST_CORRENTISTA\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableSIST_CORRENTISTA.NOME_TITULAR_CONTA_2Column] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public COML_NOTARow COML_NOTARow {
                get {
                    return ((COML_NOTARow)(this.GetParentRow(this.Table.ParentRelations["COML_NOTA_SIST_CORRENTISTA"])));
                }
                set {
                    this.SetParentRow(value, this.Table.ParentRelations["COML_NOTA_SIST_CORRENTISTA"]);
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsCPF_CNPJNull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.CPF_CNPJColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetCPF_CNPJNull() {
                this[this.tableSIST_CORRENTISTA.CPF_CNPJColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsNOMENull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.NOMEColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetNOMENull() {
                this[this.tableSIST_CORRENTISTA.NOMEColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsENDERECONull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.ENDERECOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetENDERECONull() {
                this[this.tableSIST_CORRENTISTA.ENDERECOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsBAIRRONull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.BAIRROColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetBAIRRONull() {
                this[this.tableSIST_CORRENTISTA.BAIRROColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsCIDADENull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.CIDADEColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetCIDADENull() {
                this[this.tableSIST_CORRENTISTA.CIDADEColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsCEPNull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.CEPColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetCEPNull() {
                this[this.tableSIST_CORRENTISTA.CEPColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsFONENull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.FONEColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetFONENull() {
                this[this.tableSIST_CORRENTISTA.FONEColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsCELULARNull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.CELULARColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetCELULARNull() {
                this[this.tableSIST_CORRENTISTA.CELULARColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsFAXNull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.FAXColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetFAXNull() {
                this[this.tableSIST_CORRENTISTA.FAXColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsE_MAILNull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.E_MAILColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetE_MAILNull() {
                this[this.tableSIST_CORRENTISTA.E_MAILColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsBANCONull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.BANCOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetBANCONull() {
                this[this.tableSIST_CORRENTISTA.BANCOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsAGENCIANull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.AGENCIAColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetAGENCIANull() {
                this[this.tableSIST_CORRENTISTA.AGENCIAColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsCONTANull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.CONTAColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetCONTANull() {
                this[this.tableSIST_CORRENTISTA.CONTAColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsOBSNull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.OBSColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetOBSNull() {
                this[this.tableSIST_CORRENTISTA.OBSColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsINSC_ESTADUALNull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.INSC_ESTADUALColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetINSC_ESTADUALNull() {
                this[this.tableSIST_CORRENTISTA.INSC_ESTADUALColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsBLOQUEADONull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.BLOQUEADOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetBLOQUEADONull() {
                this[this.tableSIST_CORRENTISTA.BLOQUEADOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsBAIXANull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.BAIXAColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetBAIXANull() {
                this[this.tableSIST_CORRENTISTA.BAIXAColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsDATA_CADASTRONull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.DATA_CADASTROColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetDATA_CADASTRONull() {
                this[this.tableSIST_CORRENTISTA.DATA_CADASTROColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsHOME_PAGENull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.HOME_PAGEColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetHOME_PAGENull() {
                this[this.tableSIST_CORRENTISTA.HOME_PAGEColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsNOME_FANTASIANull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.NOME_FANTASIAColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetNOME_FANTASIANull() {
                this[this.tableSIST_CORRENTISTA.NOME_FANTASIAColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsDIGITO_CONTANull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.DIGITO_CONTAColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetDIGITO_CONTANull() {
                this[this.tableSIST_CORRENTISTA.DIGITO_CONTAColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsDIGITO_AGENCIANull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.DIGITO_AGENCIAColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetDIGITO_AGENCIANull() {
                this[this.tableSIST_CORRENTISTA.DIGITO_AGENCIAColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsGRUPO_ECONOMICONull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.GRUPO_ECONOMICOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetGRUPO_ECONOMICONull() {
                this[this.tableSIST_CORRENTISTA.GRUPO_ECONOMICOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsCODIGO_TEMPNull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.CODIGO_TEMPColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetCODIGO_TEMPNull() {
                this[this.tableSIST_CORRENTISTA.CODIGO_TEMPColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsPESSOA_CONTATONull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.PESSOA_CONTATOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetPESSOA_CONTATONull() {
                this[this.tableSIST_CORRENTISTA.PESSOA_CONTATOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsMOTIVO_BLOQUEIONull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.MOTIVO_BLOQUEIOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetMOTIVO_BLOQUEIONull() {
                this[this.tableSIST_CORRENTISTA.MOTIVO_BLOQUEIOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsDATA_BLOQUEIONull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.DATA_BLOQUEIOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetDATA_BLOQUEIONull() {
                this[this.tableSIST_CORRENTISTA.DATA_BLOQUEIOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsUSUARIO_BLOQUEIONull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.USUARIO_BLOQUEIOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetUSUARIO_BLOQUEIONull() {
                this[this.tableSIST_CORRENTISTA.USUARIO_BLOQUEIOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsNUMERONull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.NUMEROColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetNUMERONull() {
                this[this.tableSIST_CORRENTISTA.NUMEROColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsCOMPLEMENTONull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.COMPLEMENTOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetCOMPLEMENTONull() {
                this[this.tableSIST_CORRENTISTA.COMPLEMENTOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsINSC_MUNICIPALNull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.INSC_MUNICIPALColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetINSC_MUNICIPALNull() {
                this[this.tableSIST_CORRENTISTA.INSC_MUNICIPALColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsDDD_CELULARNull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.DDD_CELULARColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetDDD_CELULARNull() {
                this[this.tableSIST_CORRENTISTA.DDD_CELULARColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsDDD_FAXNull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.DDD_FAXColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetDDD_FAXNull() {
                this[this.tableSIST_CORRENTISTA.DDD_FAXColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsDDD_FONENull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.DDD_FONEColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetDDD_FONENull() {
                this[this.tableSIST_CORRENTISTA.DDD_FONEColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsFONE_2Null() {
                return this.IsNull(this.tableSIST_CORRENTISTA.FONE_2Column);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetFONE_2Null() {
                this[this.tableSIST_CORRENTISTA.FONE_2Column] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsDDD_FONE_2Null() {
                return this.IsNull(this.tableSIST_CORRENTISTA.DDD_FONE_2Column);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetDDD_FONE_2Null() {
                this[this.tableSIST_CORRENTISTA.DDD_FONE_2Column] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsLOGINNull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.LOGINColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetLOGINNull() {
                this[this.tableSIST_CORRENTISTA.LOGINColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsNOME_TITULO_CONTANull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.NOME_TITULO_CONTAColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetNOME_TITULO_CONTANull() {
                this[this.tableSIST_CORRENTISTA.NOME_TITULO_CONTAColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsCAIXA_POSTALNull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.CAIXA_POSTALColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetCAIXA_POSTALNull() {
                this[this.tableSIST_CORRENTISTA.CAIXA_POSTALColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsRGNull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.RGColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetRGNull() {
                this[this.tableSIST_CORRENTISTA.RGColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsCOMISSAONull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.COMISSAOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetCOMISSAONull() {
                this[this.tableSIST_CORRENTISTA.COMISSAOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsREPLICAR_REGISTRONull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.REPLICAR_REGISTROColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetREPLICAR_REGISTRONull() {
                this[this.tableSIST_CORRENTISTA.REPLICAR_REGISTROColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsCODIGO_ENDERECONull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.CODIGO_ENDERECOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetCODIGO_ENDERECONull() {
                this[this.tableSIST_CORRENTISTA.CODIGO_ENDERECOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsLOCAL_COBRANCANull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.LOCAL_COBRANCAColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetLOCAL_COBRANCANull() {
                this[this.tableSIST_CORRENTISTA.LOCAL_COBRANCAColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsAVALISTANull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.AVALISTAColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetAVALISTANull() {
                this[this.tableSIST_CORRENTISTA.AVALISTAColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsUSUARIO_CADASTRONull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.USUARIO_CADASTROColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetUSUARIO_CADASTRONull() {
                this[this.tableSIST_CORRENTISTA.USUARIO_CADASTROColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsDATA_ALTERACAONull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.DATA_ALTERACAOColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetDATA_ALTERACAONull() {
                this[this.tableSIST_CORRENTISTA.DATA_ALTERACAOColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsOPTANTE_SIMPLESNull() {
                return this.IsNull(this.tableSIST_CORRENTISTA.OPTANTE_SIMPLESColumn);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetOPTANTE_SIMPLESNull() {
                this[this.tableSIST_CORRENTISTA.OPTANTE_SIMPLESColumn] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsBANCO_2Null() {
                return this.IsNull(this.tableSIST_CORRENTISTA.BANCO_2Column);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetBANCO_2Null() {
                this[this.tableSIST_CORRENTISTA.BANCO_2Column] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsAGENCIA_2Null() {
                return this.IsNull(this.tableSIST_CORRENTISTA.AGENCIA_2Column);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetAGENCIA_2Null() {
                this[this.tableSIST_CORRENTISTA.AGENCIA_2Column] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsDIGITO_AGENCIA_2Null() {
                return this.IsNull(this.tableSIST_CORRENTISTA.DIGITO_AGENCIA_2Column);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetDIGITO_AGENCIA_2Null() {
                this[this.tableSIST_CORRENTISTA.DIGITO_AGENCIA_2Column] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsCONTA_2Null() {
                return this.IsNull(this.tableSIST_CORRENTISTA.CONTA_2Column);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetCONTA_2Null() {
                this[this.tableSIST_CORRENTISTA.CONTA_2Column] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsDIGITO_CONTA_2Null() {
                return this.IsNull(this.tableSIST_CORRENTISTA.DIGITO_CONTA_2Column);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetDIGITO_CONTA_2Null() {
                this[this.tableSIST_CORRENTISTA.DIGITO_CONTA_2Column] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public bool IsNOME_TITULAR_CONTA_2Null() {
                return this.IsNull(this.tableSIST_CORRENTISTA.NOME_TITULAR_CONTA_2Column);
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public void SetNOME_TITULAR_CONTA_2Null() {
                this[this.tableSIST_CORRENTISTA.NOME_TITULAR_CONTA_2Column] = global::System.Convert.DBNull;
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public COML_NOTARow[] GetCOML_NOTARows() {
                if ((this.Table.ChildRelations["COML_NOTA_CORRENTISTA_FK"] == null)) {
                    return new COML_NOTARow[0];
                }
                else {
                    return ((COML_NOTARow[])(base.GetChildRows(this.Table.ChildRelations["COML_NOTA_CORRENTISTA_FK"])));
                }
            }
            
        }
        
        public partial class COML_NOTA_ITENSRow : global::System.Data.DataRow {
            
            private COML_NOTA_ITENSDataTable tableCOML_NOTA_ITENS;
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            internal COML_NOTA_ITENSRow(global::System.Data.DataRowBuilder rb) : 
                    base(rb) {
                this.tableCOML_NOTA_ITENS = ((COML_NOTA_ITENSDataTable)(this.Table));
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal EMPRESA {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA_ITENS.EMPRESAColumn]));
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.EMPRESAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal FILIAL {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA_ITENS.FILIALColumn]));
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.FILIALColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal NOTA_FISCAL {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA_ITENS.NOTA_FISCALColumn]));
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.NOTA_FISCALColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string UNIDADE {
                get {
                    return ((string)(this[this.tableCOML_NOTA_ITENS.UNIDADEColumn]));
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.UNIDADEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal QTDE {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA_ITENS.QTDEColumn]));
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.QTDEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string PRODUTO {
                get {
                    return ((string)(this[this.tableCOML_NOTA_ITENS.PRODUTOColumn]));
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.PRODUTOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string DESCRICAO {
                get {
                    return ((string)(this[this.tableCOML_NOTA_ITENS.DESCRICAOColumn]));
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.DESCRICAOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string CLASSIF_FISCAL {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA_ITENS.CLASSIF_FISCALColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'CLASSIF_FISCAL\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.CLASSIF_FISCALColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PRECO_UNITARIO {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA_ITENS.PRECO_UNITARIOColumn]));
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.PRECO_UNITARIOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_ITEM {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_ITEMColumn]));
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_ITEMColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PERC_IPI {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA_ITENS.PERC_IPIColumn]));
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.PERC_IPIColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_IPI {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_IPIColumn]));
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_IPIColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PERC_ICMS {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA_ITENS.PERC_ICMSColumn]));
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.PERC_ICMSColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_ICMS {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_ICMSColumn]));
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_ICMSColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PERC_ISS {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA_ITENS.PERC_ISSColumn]));
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.PERC_ISSColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_ISS {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_ISSColumn]));
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_ISSColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string SERIE {
                get {
                    return ((string)(this[this.tableCOML_NOTA_ITENS.SERIEColumn]));
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.SERIEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal SALDO {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA_ITENS.SALDOColumn]));
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.SALDOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal ITEM_PEDIDO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.ITEM_PEDIDOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'ITEM_PEDIDO\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.ITEM_PEDIDOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string TIPO_PRODUTO {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA_ITENS.TIPO_PRODUTOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'TIPO_PRODUTO\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.TIPO_PRODUTOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string PEDIDO {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA_ITENS.PEDIDOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PEDIDO\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.PEDIDOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string SITUACAO_TRIBUTARIA {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA_ITENS.SITUACAO_TRIBUTARIAColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'SITUACAO_TRIBUTARIA\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.SITUACAO_TRIBUTARIAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public global::System.DateTime PREV_ENTREGA {
                get {
                    try {
                        return ((global::System.DateTime)(this[this.tableCOML_NOTA_ITENS.PREV_ENTREGAColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PREV_ENTREGA\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.PREV_ENTREGAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal COMISSAO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.COMISSAOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'COMISSAO\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.COMISSAOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal BASE_ICMS_SUB {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA_ITENS.BASE_ICMS_SUBColumn]));
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.BASE_ICMS_SUBColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PERC_ICMS_SUB {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA_ITENS.PERC_ICMS_SUBColumn]));
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.PERC_ICMS_SUBColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_ICMS_SUB {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_ICMS_SUBColumn]));
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_ICMS_SUBColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string TIPO_FATURAMENTO {
                get {
                    return ((string)(this[this.tableCOML_NOTA_ITENS.TIPO_FATURAMENTOColumn]));
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.TIPO_FATURAMENTOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_CUSTO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_CUSTOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_CUSTO\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_CUSTOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal QTDE_ROLO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.QTDE_ROLOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'QTDE_ROLO\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.QTDE_ROLOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal TUBET {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.TUBETColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'TUBET\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.TUBETColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal FILIAL_PEDIDO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.FILIAL_PEDIDOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'FILIAL_PEDIDO\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.FILIAL_PEDIDOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_ORIGEM {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_ORIGEMColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_ORIGEM\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_ORIGEMColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_DESCONTO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_DESCONTOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_DESCONTO\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_DESCONTOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PERC_DESCONTO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.PERC_DESCONTOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PERC_DESCONTO\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.PERC_DESCONTOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal MARCA {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.MARCAColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'MARCA\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.MARCAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal DESC_PERC_IPI {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.DESC_PERC_IPIColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'DESC_PERC_IPI\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.DESC_PERC_IPIColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal LOGIN_DESCONTO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.LOGIN_DESCONTOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'LOGIN_DESCONTO\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.LOGIN_DESCONTOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PERC_REDUCAO_BASE_ICMS {
                get {
                    return ((decimal)(this[this.tableCOML_NOTA_ITENS.PERC_REDUCAO_BASE_ICMSColumn]));
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.PERC_REDUCAO_BASE_ICMSColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string CODIGO_NCM {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA_ITENS.CODIGO_NCMColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'CODIGO_NCM\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.CODIGO_NCMColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string REPLICAR_REGISTRO {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA_ITENS.REPLICAR_REGISTROColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'REPLICAR_REGISTRO\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.REPLICAR_REGISTROColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_ICMS_IMPORTACAO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_ICMS_IMPORTACAOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_ICMS_IMPORTACAO\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_ICMS_IMPORTACAOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal ORDEM_SERVICO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.ORDEM_SERVICOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'ORDEM_SERVICO\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.ORDEM_SERVICOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal ORCAMENTO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.ORCAMENTOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'ORCAMENTO\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.ORCAMENTOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal FILIAL_ORCAMENTO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.FILIAL_ORCAMENTOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'FILIAL_ORCAMENTO\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.FILIAL_ORCAMENTOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_RETIDO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_RETIDOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_RETIDO\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_RETIDOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_FRETE {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_FRETEColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_FRETE\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_FRETEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_SEGURO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_SEGUROColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_SEGURO\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_SEGUROColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string UF_TRIBUTACAO {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA_ITENS.UF_TRIBUTACAOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'UF_TRIBUTACAO\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.UF_TRIBUTACAOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal QTDE_TRIBUTADA {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.QTDE_TRIBUTADAColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'QTDE_TRIBUTADA\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.QTDE_TRIBUTADAColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal BASE_ICMS {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.BASE_ICMSColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'BASE_ICMS\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.BASE_ICMSColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal BASE_IPI {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.BASE_IPIColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'BASE_IPI\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.BASE_IPIColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string COD_ST_IPI {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA_ITENS.COD_ST_IPIColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'COD_ST_IPI\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.COD_ST_IPIColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string COD_ST_PIS {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA_ITENS.COD_ST_PISColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'COD_ST_PIS\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.COD_ST_PISColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string COD_ST_COFINS {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA_ITENS.COD_ST_COFINSColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'COD_ST_COFINS\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.COD_ST_COFINSColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal BASE_PIS {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.BASE_PISColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'BASE_PIS\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.BASE_PISColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PERC_PIS {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.PERC_PISColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PERC_PIS\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.PERC_PISColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_PIS {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_PISColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_PIS\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_PISColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal BASE_PIS_ST {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.BASE_PIS_STColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'BASE_PIS_ST\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.BASE_PIS_STColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PERC_PIS_ST {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.PERC_PIS_STColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PERC_PIS_ST\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.PERC_PIS_STColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_PIS_ST {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_PIS_STColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_PIS_ST\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_PIS_STColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal BASE_COFINS {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.BASE_COFINSColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'BASE_COFINS\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.BASE_COFINSColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PERC_COFINS {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.PERC_COFINSColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PERC_COFINS\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.PERC_COFINSColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_COFINS {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_COFINSColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_COFINS\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_COFINSColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal BASE_COFINS_ST {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.BASE_COFINS_STColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'BASE_COFINS_ST\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.BASE_COFINS_STColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PERC_COFINS_ST {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.PERC_COFINS_STColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PERC_COFINS_ST\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.PERC_COFINS_STColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_COFINS_ST {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_COFINS_STColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_COFINS_ST\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_COFINS_STColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string ATIVA_GATILHO {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA_ITENS.ATIVA_GATILHOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'ATIVA_GATILHO\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.ATIVA_GATILHOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_IPI_NFE {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_IPI_NFEColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_IPI_NFE\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_IPI_NFEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_ICMS_NFE {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_ICMS_NFEColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_ICMS_NFE\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_ICMS_NFEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public string EXTIPI {
                get {
                    try {
                        return ((string)(this[this.tableCOML_NOTA_ITENS.EXTIPIColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'EXTIPI\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.EXTIPIColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PERC_ICMS_EXIBIDO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.PERC_ICMS_EXIBIDOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PERC_ICMS_EXIBIDO\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.PERC_ICMS_EXIBIDOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_ICMS_EXIBIDO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_ICMS_EXIBIDOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_ICMS_EXIBIDO\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_ICMS_EXIBIDOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal CFOP {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.CFOPColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'CFOP\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.CFOPColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal CFOP_SEQ {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.CFOP_SEQColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'CFOP_SEQ\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.CFOP_SEQColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal QTDE_EM_PECAS {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.QTDE_EM_PECASColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'QTDE_EM_PECAS\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.QTDE_EM_PECASColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_ICMS_DIFERIDO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_ICMS_DIFERIDOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_ICMS_DIFERIDO\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_ICMS_DIFERIDOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal BASE_ISS {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.BASE_ISSColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'BASE_ISS\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.BASE_ISSColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal BASE_IRRF {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.BASE_IRRFColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'BASE_IRRF\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.BASE_IRRFColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_IRRF {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_IRRFColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_IRRF\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_IRRFColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_ACRESCIMO {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_ACRESCIMOColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_ACRESCIMO\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_ACRESCIMOColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal BASE_ICMS_FRETE {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.BASE_ICMS_FRETEColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'BASE_ICMS_FRETE\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.BASE_ICMS_FRETEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_ICMS_FRETE {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_ICMS_FRETEColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_ICMS_FRETE\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_ICMS_FRETEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal BASE_IPI_FRETE {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.BASE_IPI_FRETEColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'BASE_IPI_FRETE\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.BASE_IPI_FRETEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_IPI_FRETE {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_IPI_FRETEColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_IPI_FRETE\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_IPI_FRETEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal BASE_CSLL {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.BASE_CSLLColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'BASE_CSLL\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.BASE_CSLLColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_CSLL {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_CSLLColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_CSLL\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_CSLLColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PERC_ICMS_FRETE {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.PERC_ICMS_FRETEColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PERC_ICMS_FRETE\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.PERC_ICMS_FRETEColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PERC_IRRF {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.PERC_IRRFColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PERC_IRRF\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.PERC_IRRFColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal PERC_CSLL {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.PERC_CSLLColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'PERC_CSLL\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.PERC_CSLLColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_FRETE_IPI {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_FRETE_IPIColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_FRETE_IPI\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_FRETE_IPIColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_FRETE_ICMS {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_FRETE_ICMSColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_FRETE_ICMS\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_FRETE_ICMSColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_DESCONTO_ICMS {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_DESCONTO_ICMSColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_DESCONTO_ICMS\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_DESCONTO_ICMSColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_ACRESCIMO_ICMS {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_ACRESCIMO_ICMSColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_ACRESCIMO_ICMS\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_ACRESCIMO_ICMSColumn] = value;
                }
            }
            
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            public decimal VALOR_OUTRAS_DESPESAS {
                get {
                    try {
                        return ((decimal)(this[this.tableCOML_NOTA_ITENS.VALOR_OUTRAS_DESPESASColumn]));
                    }
                    catch (global::System.InvalidCastException e) {
                        throw new global::System.Data.StrongTypingException("The value for column \'VALOR_OUTRAS_DESPESAS\' in table \'COML_NOTA_ITENS\' is DBNull.", e);
                    }
                }
                set {
                    this[this.tableCOML_NOTA_ITENS.VALOR_OUTRAS_DESPESASColumn] = value;
                }
            }
            
        }
    }
}
