' Runs a window that moves data between the Oracle and MySQL servers named in a local config file,
' both on a schedule and on demand. Load puts the two addresses into the text boxes and the public
' fields, and enables both timers. Timer2 sends orders on every tick, and Timer1 runs the full
' table batch at 23:30. Each button runs one part of that work by hand, with Retorno set to "S"
' while its calls run. Minimizing the window hides it, and the notify icon brings it back.
Imports System.Data.OracleClient


Public Class Atualiza
    ''' <summary>
    ''' Set to "S" only while a button handler's calls run, and "N" otherwise; timer ticks never
    ''' change it.
    ''' </summary>
    Public Retorno As String = "N"
    Public IpOracle, IpMysql As String

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Retorno = "S"
        ' Order items are sent before their orders, then the web update runs, in the same order
        ' Timer2 uses.
        Global.pedidoweb.retorno.pedidos_itens()
        Global.pedidoweb.retorno.pedidos()
        replica.atualiza_web()
        Retorno = "N"
    End Sub

    Private Sub Atualiza_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Hiding takes the window off the taskbar, so NotifyIcon1 becomes the only way back.
        If Me.WindowState = FormWindowState.Minimized Then Me.Hide()
    End Sub

    Private Sub NotifyIcon1_BalloonTipClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotifyIcon1.BalloonTipClicked
        Show()
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub NotifyIcon1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseClick
        ' A click only shows the balloon, for 10000 ms; clicking the balloon itself restores the
        ' form.
        NotifyIcon1.ShowBalloonTip(10000)
    End Sub

    Private Sub Atualiza_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Timer1.Enabled = True
        Timer2.Enabled = True

        Try
            'abrindo o arquivo de configuração para ler o endereço dos servidores
            Dim reader As New IO.StreamReader("C:\Belvebex\pedidoweb.cfg")

            Dim line As String
            Dim i As Integer
            ' Six slots, indices 0 to 5; only the first two lines are used, the Oracle address
            ' first and the MySQL address second. A seventh line raises an index error, which the
            ' Catch reports with the same message.
            Dim array(5) As String

            line = reader.ReadLine()
            i = 0
            While (Not line Is Nothing)
                array(i) = line
                i = i + 1
                line = reader.ReadLine()
            End While
            reader.Close()

            tbIpOracle.Text = array(0)
            tbIpMysql.Text = array(1)
            IpOracle = tbIpOracle.Text
            IpMysql = tbIpMysql.Text

        Catch ex As Exception
            ' Any failure in this block leaves the address fields unset, while the timers enabled
            ' above still run.
            MessageBox.Show("Arquivo de configuração não encontrado!")
        End Try

        With My.Application.Info.Version
            Me.Text = "Atualizador WebSite Pedidos - Versão " + .Major.ToString + "." + .Minor.ToString + " (Build " + .Build.ToString + "." + .Revision.ToString + ")"
        End With

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        'Programação automatica de atualizações - diariamente às 23:30.

        Dim minutos As DateTime = DateTime.Now
        Dim hora As String = FormatDateTime(minutos, DateFormat.ShortTime)

        ' ShortTime gives 24-hour "HH:mm", so the match holds for the whole minute, and every tick
        ' that falls inside 23:30 runs the batch again.
        If hora = "23:30" Then
            replica.estados()
            replica.cidades()
            replica.tabela_precos()
            replica.clientes()
            replica.produtos()
            replica.tabela_clientes()
            replica.titulo_pagto()
        End If

    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        ' Runs on every tick with Retorno left at "N", in the same order as Button2.
        Global.pedidoweb.retorno.pedidos_itens()
        Global.pedidoweb.retorno.pedidos()
        replica.atualiza_web()

    End Sub

    Private Sub btEstados_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEstados.Click
        Retorno = "S"
        replica.estados()
        Retorno = "N"
    End Sub

    Private Sub btCidades_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCidades.Click
        Retorno = "S"
        replica.cidades()
        Retorno = "N"
    End Sub

    Private Sub btClientes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btClientes.Click
        Retorno = "S"
        replica.clientes()
        Retorno = "N"
    End Sub

    Private Sub btProdutos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btProdutos.Click
        Retorno = "S"
        replica.produtos()
        Retorno = "N"
    End Sub

    Private Sub btTabela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btTabela.Click
        Retorno = "S"
        replica.tabela_precos()
        replica.tabela_clientes()
        Retorno = "N"
    End Sub

    Private Sub btTitulos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btTitulos.Click
        Retorno = "S"
        replica.titulo_pagto()
        Retorno = "N"
    End Sub

    Private Sub btWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btWeb.Click
        Retorno = "S"
        replica.atualiza_web()
        Retorno = "N"
    End Sub

    Private Sub btEnderecos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEnderecos.Click

        'escrevendo o arquivo que guarda os caminhos do servidor
        Dim escreve As New System.IO.StreamWriter("C:\Belvebex\pedidoweb.cfg")

        ' The line order must match what Atualiza_Load reads: Oracle first, MySQL second. The file
        ' is overwritten, and IpOracle and IpMysql are not updated here, so new addresses only
        ' take effect after the next load.
        escreve.WriteLine(tbIpOracle.Text)
        escreve.WriteLine(tbIpMysql.Text)

        escreve.Close()

        MessageBox.Show("Dados Gravados!")

    End Sub

End Class
