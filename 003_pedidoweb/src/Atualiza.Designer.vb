<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Atualiza
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Atualiza))
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.btEstados = New System.Windows.Forms.Button()
        Me.btCidades = New System.Windows.Forms.Button()
        Me.btClientes = New System.Windows.Forms.Button()
        Me.btProdutos = New System.Windows.Forms.Button()
        Me.btTabela = New System.Windows.Forms.Button()
        Me.btTitulos = New System.Windows.Forms.Button()
        Me.btWeb = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.btEnderecos = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbIpMysql = New System.Windows.Forms.TextBox()
        Me.tbIpOracle = New System.Windows.Forms.TextBox()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon1.BalloonTipText = "Este programa deve ficar sempre aberto, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "para poder atualizar e receber os dados" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "do sistema Belvebex Web" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.NotifyIcon1.BalloonTipTitle = "Belvebex"
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "Atualiza Web - Belvebex"
        Me.NotifyIcon1.Visible = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 60000
        '
        'Timer2
        '
        Me.Timer2.Interval = 1900000
        '
        'btEstados
        '
        Me.btEstados.Location = New System.Drawing.Point(11, 29)
        Me.btEstados.Name = "btEstados"
        Me.btEstados.Size = New System.Drawing.Size(120, 37)
        Me.btEstados.TabIndex = 2
        Me.btEstados.Text = "Estados"
        Me.btEstados.UseVisualStyleBackColor = True
        '
        'btCidades
        '
        Me.btCidades.Location = New System.Drawing.Point(11, 72)
        Me.btCidades.Name = "btCidades"
        Me.btCidades.Size = New System.Drawing.Size(120, 37)
        Me.btCidades.TabIndex = 3
        Me.btCidades.Text = "Cidades"
        Me.btCidades.UseVisualStyleBackColor = True
        '
        'btClientes
        '
        Me.btClientes.Location = New System.Drawing.Point(11, 115)
        Me.btClientes.Name = "btClientes"
        Me.btClientes.Size = New System.Drawing.Size(120, 37)
        Me.btClientes.TabIndex = 4
        Me.btClientes.Text = "Clientes"
        Me.btClientes.UseVisualStyleBackColor = True
        '
        'btProdutos
        '
        Me.btProdutos.Location = New System.Drawing.Point(11, 158)
        Me.btProdutos.Name = "btProdutos"
        Me.btProdutos.Size = New System.Drawing.Size(120, 37)
        Me.btProdutos.TabIndex = 5
        Me.btProdutos.Text = "Produtos"
        Me.btProdutos.UseVisualStyleBackColor = True
        '
        'btTabela
        '
        Me.btTabela.Location = New System.Drawing.Point(137, 29)
        Me.btTabela.Name = "btTabela"
        Me.btTabela.Size = New System.Drawing.Size(120, 37)
        Me.btTabela.TabIndex = 6
        Me.btTabela.Text = "Tabela de Preços"
        Me.btTabela.UseVisualStyleBackColor = True
        '
        'btTitulos
        '
        Me.btTitulos.Location = New System.Drawing.Point(137, 72)
        Me.btTitulos.Name = "btTitulos"
        Me.btTitulos.Size = New System.Drawing.Size(120, 37)
        Me.btTitulos.TabIndex = 7
        Me.btTitulos.Text = "Baixa de Titulos"
        Me.btTitulos.UseVisualStyleBackColor = True
        '
        'btWeb
        '
        Me.btWeb.Location = New System.Drawing.Point(137, 115)
        Me.btWeb.Name = "btWeb"
        Me.btWeb.Size = New System.Drawing.Size(120, 37)
        Me.btWeb.TabIndex = 8
        Me.btWeb.Text = "Pedidos Integrados"
        Me.btWeb.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(446, 246)
        Me.TabControl1.TabIndex = 11
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.btWeb)
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Controls.Add(Me.btTitulos)
        Me.TabPage1.Controls.Add(Me.btTabela)
        Me.TabPage1.Controls.Add(Me.btEstados)
        Me.TabPage1.Controls.Add(Me.btProdutos)
        Me.TabPage1.Controls.Add(Me.btCidades)
        Me.TabPage1.Controls.Add(Me.btClientes)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(438, 220)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Atualizações"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(137, 158)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(120, 37)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Pedidos Novos / Atualizados"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btEnderecos)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.tbIpMysql)
        Me.TabPage2.Controls.Add(Me.tbIpOracle)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(438, 220)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Endereços"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'btEnderecos
        '
        Me.btEnderecos.Location = New System.Drawing.Point(9, 144)
        Me.btEnderecos.Name = "btEnderecos"
        Me.btEnderecos.Size = New System.Drawing.Size(75, 23)
        Me.btEnderecos.TabIndex = 5
        Me.btEnderecos.Text = "Gravar"
        Me.btEnderecos.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 184)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(359, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "* Os dados acima devem ser alterados somente com supervisão da Belvebex."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 85)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(156, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Endereço Servidor MySql Web:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(196, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Endereço TNS Servidor Oracle - Belvebex:"
        '
        'tbIpMysql
        '
        Me.tbIpMysql.Location = New System.Drawing.Point(6, 101)
        Me.tbIpMysql.Name = "tbIpMysql"
        Me.tbIpMysql.Size = New System.Drawing.Size(194, 20)
        Me.tbIpMysql.TabIndex = 1
        '
        'tbIpOracle
        '
        Me.tbIpOracle.Location = New System.Drawing.Point(6, 41)
        Me.tbIpOracle.Name = "tbIpOracle"
        Me.tbIpOracle.Size = New System.Drawing.Size(194, 20)
        Me.tbIpOracle.TabIndex = 0
        '
        'Atualiza
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(467, 264)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Atualiza"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Atualizador WebSite Pedidos"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents btEstados As System.Windows.Forms.Button
    Friend WithEvents btCidades As System.Windows.Forms.Button
    Friend WithEvents btClientes As System.Windows.Forms.Button
    Friend WithEvents btProdutos As System.Windows.Forms.Button
    Friend WithEvents btTabela As System.Windows.Forms.Button
    Friend WithEvents btTitulos As System.Windows.Forms.Button
    Friend WithEvents btWeb As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbIpMysql As System.Windows.Forms.TextBox
    Friend WithEvents tbIpOracle As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btEnderecos As System.Windows.Forms.Button

End Class
