' Switches the total and subtotal row colours on or off for the report grid whose tab is selected.
' Each tab has its own grid and its own Boolean flag, so each grid keeps its own on/off state. One
' call to MostrarCores checks the tabs in a fixed order, changes the styles of the first selected
' tab's grid, flips that tab's flag and returns. The colours change but the text stays bold and
' black in both states.
Imports ClasseBelvebex.FareBase
Imports System.Data.OracleClient
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1TrueDBGrid
Imports C1.Win.C1TrueDBGrid.VisualStyle
Imports C1.Win.C1Command
Imports ComboBelvebex.Enums
Imports OpenPop.Pop3
Imports CP = System.CodeDom.Compiler
Imports System.Resources




Partial Public Class FormRelContasReceber
    Inherits System.Windows.Forms.Form


#Region " Métodos "

    ''' <summary>
    ''' Each call reverses the colour state of one grid. For example, with the due-date tab selected
    ''' and mostraCoresVencto False, the call paints the total rows in colour and sets the flag to
    ''' True, and the next call returns them to white and sets it back to False. If no tab is
    ''' selected, the checks all fail and the method ends without changing anything.
    ''' </summary>
    Private Sub MostrarCores()
        ' The tabs are checked one after another, and each block ends with Exit Sub, so only the
        ' first selected tab is acted on. Adding a new tab means adding a block like this one, and
        ' its place in the sequence decides its priority.
        If Me.GuiaVencto.IsSelected = True Then
            ' One style variable is reused for all six styles in this block. Each assignment gets
            ' a style from the grid's own style collection and edits that style object, so the
            ' change shows up on the rows that use that style.
            Dim Style As C1.Win.C1FlexGrid.CellStyle
            ' A True flag means the colours are on for this grid, so this branch turns them off.
            ' The flag's starting value is set elsewhere in the class, and it decides whether the
            ' first call shows the colours or clears them.
            If mostraCoresVencto = True Then
                ' The grand-total style is reset first. The six styles the method edits are
                ' GrandTotal and Subtotal0 through Subtotal4, and both branches set the same
                ' properties on each one.
                Style = fgVencto.Styles(C1.Win.C1FlexGrid.CellStyleEnum.GrandTotal)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                ' A new bold Font is made from the grid's current font every time, so total rows
                ' keep the grid's font family and size while staying bold. Bold text in both
                ' states means only the background tells whether the colours are on.
                Style.Font = New Font(fgVencto.Font, FontStyle.Bold)

                ' Subtotal0 through Subtotal4 are the subtotal styles indexed by level, and each
                ' is reset in the same way as the grand total. A subtotal level above Subtotal4
                ' would not be touched by this method.
                Style = fgVencto.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal0)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgVencto.Font, FontStyle.Bold)

                Style = fgVencto.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal1)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgVencto.Font, FontStyle.Bold)

                Style = fgVencto.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal2)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgVencto.Font, FontStyle.Bold)

                Style = fgVencto.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal3)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgVencto.Font, FontStyle.Bold)

                ' This is the last of the six styles to be reset, so the grand total and all
                ' subtotal levels now have the same white background as ordinary rows.
                Style = fgVencto.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal4)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgVencto.Font, FontStyle.Bold)

                ' The flag is updated only after all six styles are set, so it matches what the
                ' grid now shows and the next call goes to the colour branch.
                mostraCoresVencto = False
            Else
                ' Colour branch: each level gets its own fixed background colour, and the same
                ' colours are used in every tab's block, so all grids look alike.
                Style = fgVencto.Styles(C1.Win.C1FlexGrid.CellStyleEnum.GrandTotal)
                ' The grand total gets DarkSeaGreen. The subtotal levels that follow go through
                ' Tan, Wheat, AntiqueWhite, Khaki and LemonChiffon for levels 0 to 4.
                Style.BackColor = Color.DarkSeaGreen
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgVencto.Font, FontStyle.Bold)

                Style = fgVencto.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal0)
                ' Subtotal0 gets Tan, the first colour after the grand total. Changing one colour
                ' here does not change the other blocks, because each tab repeats the palette in
                ' its own code.
                Style.BackColor = Color.Tan
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgVencto.Font, FontStyle.Bold)

                Style = fgVencto.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal1)
                Style.BackColor = Color.Wheat
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgVencto.Font, FontStyle.Bold)

                Style = fgVencto.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal2)
                ' Level 2 gets AntiqueWhite. Levels 1, 2 and 4 get very light colours, so black
                ' text stays readable on all of them.
                Style.BackColor = Color.AntiqueWhite
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgVencto.Font, FontStyle.Bold)

                Style = fgVencto.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal3)
                Style.BackColor = Color.Khaki
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgVencto.Font, FontStyle.Bold)

                Style = fgVencto.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal4)
                ' LemonChiffon for Subtotal4 is the last colour in the palette. The next level, if
                ' there were one, would keep whatever style it already had.
                Style.BackColor = Color.LemonChiffon
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgVencto.Font, FontStyle.Bold)

                ' Setting the flag to True makes the next call for this tab take the reset branch,
                ' which is what turns the colours off again.
                mostraCoresVencto = True
            End If
            ' Returning here stops the method from checking the other tabs. Without it, code from
            ' another tab's block could run in the same call.
            Exit Sub
        End If

        ' The issue-date tab is checked only if the due-date tab was not selected. It follows the
        ' same pattern using fgEmissao and mostraCoresEmissao.
        If Me.GuiaEmissao.IsSelected = True Then
            Dim Style As C1.Win.C1FlexGrid.CellStyle
            ' mostraCoresEmissao is separate from the due-date flag, so switching colours here
            ' does not change the other grids or their flags.
            If mostraCoresEmissao = True Then
                Style = fgEmissao.Styles(C1.Win.C1FlexGrid.CellStyleEnum.GrandTotal)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                ' The bold font is made from fgEmissao's own font, so a different font on this
                ' grid carries through to its total rows.
                Style.Font = New Font(fgEmissao.Font, FontStyle.Bold)

                Style = fgEmissao.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal0)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgEmissao.Font, FontStyle.Bold)

                Style = fgEmissao.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal1)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgEmissao.Font, FontStyle.Bold)

                Style = fgEmissao.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal2)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgEmissao.Font, FontStyle.Bold)

                Style = fgEmissao.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal3)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgEmissao.Font, FontStyle.Bold)

                Style = fgEmissao.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal4)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgEmissao.Font, FontStyle.Bold)

                ' Cleared state recorded for this grid only: the next call made while this tab is
                ' selected will repaint it in colour.
                mostraCoresEmissao = False
            Else
                ' The colour branch for this grid uses the same six colours in the same level
                ' order as the due-date grid.
                Style = fgEmissao.Styles(C1.Win.C1FlexGrid.CellStyleEnum.GrandTotal)
                Style.BackColor = Color.DarkSeaGreen
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgEmissao.Font, FontStyle.Bold)

                Style = fgEmissao.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal0)
                Style.BackColor = Color.Tan
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgEmissao.Font, FontStyle.Bold)

                Style = fgEmissao.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal1)
                Style.BackColor = Color.Wheat
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgEmissao.Font, FontStyle.Bold)

                Style = fgEmissao.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal2)
                Style.BackColor = Color.AntiqueWhite
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgEmissao.Font, FontStyle.Bold)

                Style = fgEmissao.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal3)
                Style.BackColor = Color.Khaki
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgEmissao.Font, FontStyle.Bold)

                Style = fgEmissao.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal4)
                Style.BackColor = Color.LemonChiffon
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgEmissao.Font, FontStyle.Bold)

                ' Colours now on for fgEmissao, and the flag says so. Switching to another tab
                ' leaves this grid and its flag as they are until this tab is selected again.
                mostraCoresEmissao = True
            End If
            ' Leaving here keeps one call to exactly one grid, even if the tab control let more
            ' than one tab report as selected.
            Exit Sub
        End If

        ' The bank-account tab comes third in the order. It pairs fgContaBanco with
        ' mostraCoresContaBanco.
        If Me.GuiaContaBanco.IsSelected = True Then
            Dim Style As C1.Win.C1FlexGrid.CellStyle
            ' Same rule as the other blocks: True means colours are showing, so this branch clears
            ' them.
            If mostraCoresContaBanco = True Then
                Style = fgContaBanco.Styles(C1.Win.C1FlexGrid.CellStyleEnum.GrandTotal)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                ' Styles are taken from fgContaBanco's own collection, so editing them does not
                ' change the look of the other grids.
                Style.Font = New Font(fgContaBanco.Font, FontStyle.Bold)

                Style = fgContaBanco.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal0)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgContaBanco.Font, FontStyle.Bold)

                Style = fgContaBanco.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal1)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgContaBanco.Font, FontStyle.Bold)

                Style = fgContaBanco.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal2)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgContaBanco.Font, FontStyle.Bold)

                Style = fgContaBanco.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal3)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgContaBanco.Font, FontStyle.Bold)

                Style = fgContaBanco.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal4)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgContaBanco.Font, FontStyle.Bold)

                ' After the reset the flag is False, which sends the next call for this tab to the
                ' colour branch below.
                mostraCoresContaBanco = False
            Else
                ' The colour branch repeats the shared palette. A colour change meant for every
                ' grid has to be made in each block, including this one.
                Style = fgContaBanco.Styles(C1.Win.C1FlexGrid.CellStyleEnum.GrandTotal)
                Style.BackColor = Color.DarkSeaGreen
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgContaBanco.Font, FontStyle.Bold)

                Style = fgContaBanco.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal0)
                Style.BackColor = Color.Tan
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgContaBanco.Font, FontStyle.Bold)

                Style = fgContaBanco.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal1)
                Style.BackColor = Color.Wheat
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgContaBanco.Font, FontStyle.Bold)

                Style = fgContaBanco.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal2)
                Style.BackColor = Color.AntiqueWhite
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgContaBanco.Font, FontStyle.Bold)

                Style = fgContaBanco.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal3)
                Style.BackColor = Color.Khaki
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgContaBanco.Font, FontStyle.Bold)

                Style = fgContaBanco.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal4)
                Style.BackColor = Color.LemonChiffon
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgContaBanco.Font, FontStyle.Bold)

                ' Colours are now on for the bank-account grid.
                mostraCoresContaBanco = True
            End If
            ' This return keeps the tabs after this one from being checked.
            Exit Sub
        End If

        ' The customer tab is fourth. It pairs fgCliente with mostraCoresCliente.
        If Me.GuiaCliente.IsSelected = True Then
            Dim Style As C1.Win.C1FlexGrid.CellStyle
            ' The branch choice depends only on this grid's flag, not on what the styles look like
            ' now. If the styles were changed somewhere else, one call could leave them unchanged
            ' in appearance while still flipping the flag.
            If mostraCoresCliente = True Then
                Style = fgCliente.Styles(C1.Win.C1FlexGrid.CellStyleEnum.GrandTotal)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                ' Bold is set in both branches, so clearing the colours never removes the bold
                ' text from total rows.
                Style.Font = New Font(fgCliente.Font, FontStyle.Bold)

                Style = fgCliente.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal0)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgCliente.Font, FontStyle.Bold)

                Style = fgCliente.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal1)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgCliente.Font, FontStyle.Bold)

                Style = fgCliente.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal2)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgCliente.Font, FontStyle.Bold)

                Style = fgCliente.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal3)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgCliente.Font, FontStyle.Bold)

                Style = fgCliente.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal4)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgCliente.Font, FontStyle.Bold)

                ' Reset done, and the flag now says the colours are off.
                mostraCoresCliente = False
            Else
                ' Grand total in DarkSeaGreen, then the subtotal levels as in the other grids.
                Style = fgCliente.Styles(C1.Win.C1FlexGrid.CellStyleEnum.GrandTotal)
                Style.BackColor = Color.DarkSeaGreen
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgCliente.Font, FontStyle.Bold)

                Style = fgCliente.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal0)
                Style.BackColor = Color.Tan
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgCliente.Font, FontStyle.Bold)

                Style = fgCliente.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal1)
                Style.BackColor = Color.Wheat
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgCliente.Font, FontStyle.Bold)

                Style = fgCliente.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal2)
                Style.BackColor = Color.AntiqueWhite
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgCliente.Font, FontStyle.Bold)

                Style = fgCliente.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal3)
                Style.BackColor = Color.Khaki
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgCliente.Font, FontStyle.Bold)

                Style = fgCliente.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal4)
                Style.BackColor = Color.LemonChiffon
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgCliente.Font, FontStyle.Bold)

                ' Colours are now showing on the customer grid.
                mostraCoresCliente = True
            End If
            ' The method ends here for the customer tab.
            Exit Sub
        End If

        ' The sales-representative tab is fifth. Its check reads IsSelected directly instead of
        ' comparing it to True, and the result is the same for a Boolean.
        If Me.GuiaRepresentante.IsSelected Then
            Dim Style As C1.Win.C1FlexGrid.CellStyle
            ' The representative grid keeps its own state in mostraCoresRepresentante.
            If mostraCoresRepresentante = True Then
                Style = fgRepresentante.Styles(C1.Win.C1FlexGrid.CellStyleEnum.GrandTotal)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                ' Taking the font from fgRepresentante keeps this grid's font family and size on
                ' its total rows.
                Style.Font = New Font(fgRepresentante.Font, FontStyle.Bold)

                Style = fgRepresentante.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal0)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgRepresentante.Font, FontStyle.Bold)

                Style = fgRepresentante.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal1)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgRepresentante.Font, FontStyle.Bold)

                Style = fgRepresentante.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal2)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgRepresentante.Font, FontStyle.Bold)

                Style = fgRepresentante.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal3)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgRepresentante.Font, FontStyle.Bold)

                Style = fgRepresentante.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal4)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgRepresentante.Font, FontStyle.Bold)

                ' The next call made with this tab selected will turn the colours back on.
                mostraCoresRepresentante = False
            Else
                ' Colour branch for the representative grid, using the same palette.
                Style = fgRepresentante.Styles(C1.Win.C1FlexGrid.CellStyleEnum.GrandTotal)
                Style.BackColor = Color.DarkSeaGreen
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgRepresentante.Font, FontStyle.Bold)

                Style = fgRepresentante.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal0)
                Style.BackColor = Color.Tan
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgRepresentante.Font, FontStyle.Bold)

                Style = fgRepresentante.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal1)
                Style.BackColor = Color.Wheat
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgRepresentante.Font, FontStyle.Bold)

                Style = fgRepresentante.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal2)
                Style.BackColor = Color.AntiqueWhite
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgRepresentante.Font, FontStyle.Bold)

                Style = fgRepresentante.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal3)
                Style.BackColor = Color.Khaki
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgRepresentante.Font, FontStyle.Bold)

                Style = fgRepresentante.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal4)
                Style.BackColor = Color.LemonChiffon
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgRepresentante.Font, FontStyle.Bold)

                ' Flag set after all six styles are coloured.
                mostraCoresRepresentante = True
            End If
            ' The method stops before the city, collection and revenue tabs are checked.
            Exit Sub
        End If

        ' The city tab is sixth, using fgCidade and mostraCoresCidade.
        If Me.GuiaCidade.IsSelected Then
            Dim Style As C1.Win.C1FlexGrid.CellStyle
            ' A True flag sends this call to the reset branch.
            If mostraCoresCidade = True Then
                Style = fgCidade.Styles(C1.Win.C1FlexGrid.CellStyleEnum.GrandTotal)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgCidade.Font, FontStyle.Bold)

                Style = fgCidade.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal0)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgCidade.Font, FontStyle.Bold)

                Style = fgCidade.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal1)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgCidade.Font, FontStyle.Bold)

                Style = fgCidade.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal2)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgCidade.Font, FontStyle.Bold)

                Style = fgCidade.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal3)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgCidade.Font, FontStyle.Bold)

                Style = fgCidade.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal4)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgCidade.Font, FontStyle.Bold)

                ' City grid reset, and the flag is now False.
                mostraCoresCidade = False
            Else
                ' Colour branch for the city grid.
                Style = fgCidade.Styles(C1.Win.C1FlexGrid.CellStyleEnum.GrandTotal)
                Style.BackColor = Color.DarkSeaGreen
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgCidade.Font, FontStyle.Bold)

                Style = fgCidade.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal0)
                Style.BackColor = Color.Tan
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgCidade.Font, FontStyle.Bold)

                Style = fgCidade.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal1)
                Style.BackColor = Color.Wheat
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgCidade.Font, FontStyle.Bold)

                Style = fgCidade.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal2)
                Style.BackColor = Color.AntiqueWhite
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgCidade.Font, FontStyle.Bold)

                Style = fgCidade.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal3)
                Style.BackColor = Color.Khaki
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgCidade.Font, FontStyle.Bold)

                Style = fgCidade.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal4)
                Style.BackColor = Color.LemonChiffon
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgCidade.Font, FontStyle.Bold)

                ' Colours are now on for the city grid.
                mostraCoresCidade = True
            End If
            ' The method returns after the city grid.
            Exit Sub
        End If

        ' The collection tab is seventh, pairing fgCobranca with mostraCoresCobranca.
        If Me.GuiaCobranca.IsSelected Then
            Dim Style As C1.Win.C1FlexGrid.CellStyle
            ' The reset branch runs when this grid's colours are currently on.
            If mostraCoresCobranca = True Then
                Style = fgCobranca.Styles(C1.Win.C1FlexGrid.CellStyleEnum.GrandTotal)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgCobranca.Font, FontStyle.Bold)

                Style = fgCobranca.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal0)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgCobranca.Font, FontStyle.Bold)

                Style = fgCobranca.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal1)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgCobranca.Font, FontStyle.Bold)

                Style = fgCobranca.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal2)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgCobranca.Font, FontStyle.Bold)

                Style = fgCobranca.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal3)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgCobranca.Font, FontStyle.Bold)

                Style = fgCobranca.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal4)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgCobranca.Font, FontStyle.Bold)

                ' The flag now records that the collection grid has no colours.
                mostraCoresCobranca = False
            Else
                ' The colours are set in the same order as the enum, from the grand total down to
                ' Subtotal4.
                Style = fgCobranca.Styles(C1.Win.C1FlexGrid.CellStyleEnum.GrandTotal)
                Style.BackColor = Color.DarkSeaGreen
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgCobranca.Font, FontStyle.Bold)

                Style = fgCobranca.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal0)
                Style.BackColor = Color.Tan
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgCobranca.Font, FontStyle.Bold)

                Style = fgCobranca.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal1)
                Style.BackColor = Color.Wheat
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgCobranca.Font, FontStyle.Bold)

                Style = fgCobranca.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal2)
                Style.BackColor = Color.AntiqueWhite
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgCobranca.Font, FontStyle.Bold)

                Style = fgCobranca.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal3)
                Style.BackColor = Color.Khaki
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgCobranca.Font, FontStyle.Bold)

                Style = fgCobranca.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal4)
                Style.BackColor = Color.LemonChiffon
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgCobranca.Font, FontStyle.Bold)

                ' Colours are now on for the collection grid.
                mostraCoresCobranca = True
            End If
            ' The method returns before the last tab is checked.
            Exit Sub
        End If
        ' The last tab checked is GuiaContaReceita. Its block edits fgContaCusto and uses the flag
        ' mostraCoresContaCusto, so that grid and flag are what this tab controls.
        If Me.GuiaContaReceita.IsSelected Then
            Dim Style As C1.Win.C1FlexGrid.CellStyle
            ' The state for this tab is kept in mostraCoresContaCusto, so any code that sets that
            ' flag changes what this branch does.
            If mostraCoresContaCusto = True Then
                Style = fgContaCusto.Styles(C1.Win.C1FlexGrid.CellStyleEnum.GrandTotal)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                ' As in the other blocks, the bold font is made from the edited grid's own font,
                ' here fgContaCusto.
                Style.Font = New Font(fgContaCusto.Font, FontStyle.Bold)

                Style = fgContaCusto.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal0)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgContaCusto.Font, FontStyle.Bold)

                Style = fgContaCusto.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal1)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgContaCusto.Font, FontStyle.Bold)

                Style = fgContaCusto.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal2)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgContaCusto.Font, FontStyle.Bold)

                Style = fgContaCusto.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal3)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgContaCusto.Font, FontStyle.Bold)

                Style = fgContaCusto.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal4)
                Style.BackColor = Color.White
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgContaCusto.Font, FontStyle.Bold)

                ' After the reset the flag is False, and the next call for this tab will apply the
                ' colours.
                mostraCoresContaCusto = False
            Else
                ' Colour branch for fgContaCusto, with the same six colours as the other grids.
                Style = fgContaCusto.Styles(C1.Win.C1FlexGrid.CellStyleEnum.GrandTotal)
                Style.BackColor = Color.DarkSeaGreen
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgContaCusto.Font, FontStyle.Bold)

                Style = fgContaCusto.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal0)
                Style.BackColor = Color.Tan
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgContaCusto.Font, FontStyle.Bold)

                Style = fgContaCusto.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal1)
                Style.BackColor = Color.Wheat
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgContaCusto.Font, FontStyle.Bold)

                Style = fgContaCusto.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal2)
                Style.BackColor = Color.AntiqueWhite
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgContaCusto.Font, FontStyle.Bold)

                Style = fgContaCusto.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal3)
                Style.BackColor = Color.Khaki
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgContaCusto.Font, FontStyle.Bold)

                Style = fgContaCusto.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal4)
                Style.BackColor = Color.LemonChiffon
                Style.ForeColor = Color.Black
                Style.Font = New Font(fgContaCusto.Font, FontStyle.Bold)

                ' Colours are now on for fgContaCusto.
                mostraCoresContaCusto = True
            End If
            ' After this, only End Sub remains. When none of the eight tabs is selected, the
            ' method reaches End Sub, no style changes and no flag changes.
            Exit Sub
        End If
    End Sub

#End Region

End Class
