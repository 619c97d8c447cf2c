namespace RoboBelvebex
{
    partial class FormAtualiza
    {
        private System.ComponentModel.IContainer components = null;

        [System.Diagnostics.DebuggerNonUserCode]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && components != null)
                {
                    components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        [System.Diagnostics.DebuggerStepThrough]
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(FormAtualiza));
            this.BarraProgresso = new System.Windows.Forms.ProgressBar();
            this.NomeArquivo = new System.Windows.Forms.Label();
            this.ArquivosBaixados = new System.Windows.Forms.Label();
            this.TotalArquivos = new System.Windows.Forms.Label();
            this.Label1 = new System.Windows.Forms.Label();
            this.BtAtualizar = new System.Windows.Forms.Button();
            this.GroupBox2 = new System.Windows.Forms.GroupBox();
            this.Tempo = new System.Windows.Forms.Timer(this.components);
            this.GroupBox2.SuspendLayout();
            this.SuspendLayout();
            // 
            // BarraProgresso
            // 
            this.BarraProgresso.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.BarraProgresso.Location = new System.Drawing.Point(0, 177);
            this.BarraProgresso.Name = "BarraProgresso";
            this.BarraProgresso.Size = new System.Drawing.Size(382, 23);
            this.BarraProgresso.TabIndex = 0;
            // 
            // NomeArquivo
            // 
            this.NomeArquivo.AutoSize = true;
            this.NomeArquivo.Location = new System.Drawing.Point(19, 133);
            this.NomeArquivo.Name = "NomeArquivo";
            this.NomeArquivo.Size = new System.Drawing.Size(71, 13);
            this.NomeArquivo.TabIndex = 1;
            this.NomeArquivo.Text = "NomeArquivo";
            // 
            // ArquivosBaixados
            // 
            this.ArquivosBaixados.AutoSize = true;
            this.ArquivosBaixados.Location = new System.Drawing.Point(19, 155);
            this.ArquivosBaixados.Name = "ArquivosBaixados";
            this.ArquivosBaixados.Size = new System.Drawing.Size(97, 13);
            this.ArquivosBaixados.TabIndex = 2;
            this.ArquivosBaixados.Text = "Arquivos Baixados:";
            // 
            // TotalArquivos
            // 
            this.TotalArquivos.AutoSize = true;
            this.TotalArquivos.Location = new System.Drawing.Point(122, 155);
            this.TotalArquivos.Name = "TotalArquivos";
            this.TotalArquivos.Size = new System.Drawing.Size(13, 13);
            this.TotalArquivos.TabIndex = 3;
            this.TotalArquivos.Text = "0";
            // 
            // Label1
            // 
            this.Label1.Dock = System.Windows.Forms.DockStyle.Top;
            this.Label1.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Label1.ForeColor = System.Drawing.Color.SteelBlue;
            this.Label1.Location = new System.Drawing.Point(0, 0);
            this.Label1.Name = "Label1";
            this.Label1.Size = new System.Drawing.Size(382, 37);
            this.Label1.TabIndex = 4;
            this.Label1.Text = "Atualização do Belvebex ERP";
            this.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // BtAtualizar
            // 
            this.BtAtualizar.Location = new System.Drawing.Point(18, 28);
            this.BtAtualizar.Name = "BtAtualizar";
            this.BtAtualizar.Size = new System.Drawing.Size(284, 23);
            this.BtAtualizar.TabIndex = 6;
            this.BtAtualizar.Text = "Atualizar agora";
            this.BtAtualizar.UseVisualStyleBackColor = true;
            this.BtAtualizar.Click += new System.EventHandler(this.BtAtualizar_Click);
            // 
            // GroupBox2
            // 
            this.GroupBox2.Controls.Add(this.BtAtualizar);
            this.GroupBox2.Location = new System.Drawing.Point(22, 40);
            this.GroupBox2.Name = "GroupBox2";
            this.GroupBox2.Size = new System.Drawing.Size(323, 76);
            this.GroupBox2.TabIndex = 36;
            this.GroupBox2.TabStop = false;
            this.GroupBox2.Text = "Atualização";
            // 
            // Tempo
            // 
            this.Tempo.Enabled = true;
            this.Tempo.Interval = 1800000;
            this.Tempo.Tick += new System.EventHandler(this.Tempo_Tick);
            // 
            // FormAtualiza
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(382, 200);
            this.Controls.Add(this.Label1);
            this.Controls.Add(this.GroupBox2);
            this.Controls.Add(this.BarraProgresso);
            this.Controls.Add(this.TotalArquivos);
            this.Controls.Add(this.ArquivosBaixados);
            this.Controls.Add(this.NomeArquivo);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D;
            this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
            this.ImeMode = System.Windows.Forms.ImeMode.On;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "FormAtualiza";
            this.ShowInTaskbar = false;
            this.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show;
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "RoboBelvebex";
            this.WindowState = System.Windows.Forms.FormWindowState.Minimized;
            this.Load += new System.EventHandler(this.FormAtualiza_Load);
            this.MouseDoubleClick += new System.Windows.Forms.MouseEventHandler(this.FormAtualiza_MouseDoubleClick);
            this.FormClosing += new System.Windows.Forms.FormClosingEventHandler(this.FormAtualiza_FormClosing);
            this.GroupBox2.ResumeLayout(false);
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        internal System.Windows.Forms.ProgressBar BarraProgresso;
        internal System.Windows.Forms.Label NomeArquivo;
        internal System.Windows.Forms.Label ArquivosBaixados;
        internal System.Windows.Forms.Label TotalArquivos;
        internal System.Windows.Forms.Label Label1;
        internal System.Windows.Forms.Button BtAtualizar;
        internal System.Windows.Forms.GroupBox GroupBox2;
        internal System.Windows.Forms.Timer Tempo;
    }
}
