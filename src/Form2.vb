' Shows the details of one row of Form1's data grid and lets the user step through the rows. It
' can add the row's product, with a chosen quantity, to one of the lists named in Form1.listFile,
' and undo the most recent add. Load takes the starting row from indiceProdotto and copies the
' list names into cmbList. aggiorna fills the labels from the row's cells, and the Next and
' Previous buttons move index and the grid selection. Button1 saves the added quantity in
' qntiniziale and the list position in last, which btmAnn later uses to subtract that same
' quantity.
Imports System.Windows.Forms.DataGridView
Public Class Form2
    ''' <summary>
    ''' Quantity of the latest add, kept so btmAnn subtracts exactly that amount even if numQuantità
    ''' was changed afterwards.
    ''' </summary>
    Dim qntiniziale As Integer
    ''' <summary>
    ''' Row of Form1.data shown by the form; every handler reads its cells from this row.
    ''' </summary>
    Dim index As Integer = 0
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        index = indiceProdotto

        ' An index of -1 means there is no row to show, so the form closes before touching the
        ' grid.
        If index = -1 Then

            Me.Close()
            Exit Sub

        End If

        btmAnn.Text = "&Annulla"
        Dim x As Short

        cmbList.Items.Clear()

        For x = 0 To Form1.listFile.Items.Count - 1

            cmbList.Items.Add(Form1.listFile.Items(x))

        Next
        aggiorna(swich)

        ' last holds the position of the list used by the previous add; -1 falls back to the first
        ' list.
        If last <> -1 Then

            cmbList.Text = cmbList.Items(last).ToString

        Else

            ' With no lists, Items(0) throws, and the catch disables list choice, adding and
            ' undoing.
            Try

                cmbList.Text = cmbList.Items(0).ToString

            Catch

                cmbList.Enabled = False

                btmAnn.Enabled = False
                Button1.Enabled = False

            End Try


        End If

    End Sub

    Private Sub btmSucc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmSucc.Click
        Form1.data.Rows.Item(index).Selected = False
        index = index + 1

        ' Reading a cell of a row past the last one throws; the catch steps back and restores the
        ' selection, so the view stays on the last row.
        Try

            Dim u As Object = Form1.data.Rows.Item(index).Cells.Item(2).Value

        Catch

            index = index - 1
            Form1.data.Rows.Item(index).Selected = True
            Exit Sub

        End Try

        Form1.data.Rows.Item(index).Selected = True
        aggiorna(swich)

    End Sub

    Private Sub aggiorna(ByVal flat As Boolean)

        Dim celle As DataGridViewCellCollection = Form1.data.Rows.Item(index).Cells

        ' When the value was not already 1, this raises ValueChanged, which writes the price label
        ' too; the next line writes the same text. A price of 2.5 gives "2.5     per (1)".
        numQuantità.Value = 1
        lblPrezzoA.Text = celle.Item(6).Value * numQuantità.Value & "     per (" & numQuantità.Value & ")"

        Me.Text = CStr(Form1.data.Rows.Item(index).Cells.Item(2).Value)

        lblNome.Text = CStr(celle.Item(2).Value)

        lblNomeA.Text = CStr(celle.Item(2).Value)
        lblMarcaA.Text = CStr(celle.Item(4).Value)

        lblMarca.Text = CStr(celle.Item(4).Value)
        lblMarca1.Text = CStr(celle.Item(4).Value)
        ' Each optional cell is read in its own Try, so one failing cell leaves the other labels
        ' filled; on failure the weight label keeps its earlier text.
        Try
            lblPeso.Text = celle.Item(3).Value & " g"
        Catch
        End Try

        Try

            lblGenere.Text = CStr(celle.Item(5).Value)

        Catch

            lblGenere.Text = ""

        End Try

        Try

            lblUltimo.Text = CStr(celle.Item(9).Value)

        Catch

            lblUltimo.Text = ""

        End Try

        Try

            lblGiudizio.Text = CStr(celle.Item(7).Value)

        Catch

            lblGiudizio.Text = ""

        End Try

        celle = Nothing

        ' Undo is switched off on every refresh, so it applies only to an add made on the product
        ' currently shown.
        btmAnn.Enabled = False

    End Sub


    Private Sub btmPre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmPre.Click

        Form1.data.Rows.Item(index).Selected = False
        index = index - 1

        ' Previous clamps at row 0 rather than relying on an exception as Next does.
        If index < 0 Then

            index = 0

        End If

        aggiorna(swich)
        Form1.data.Rows.Item(index).Selected = True

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim celle As DataGridViewCellCollection = Form1.data.Rows.Item(index).Cells
        Dim peso As String
        Try
            peso = celle.Item(3).Value


        Catch ex As Exception

            peso = ""

        End Try

        ' Cell order 1, 2, 3, 4, 5, 6, with the weight replaced by "" when cell 3 cannot be read
        ' as text, and an empty genre read as "".
        Dim prodotto() As String = {celle.Item(1).Value, celle.Item(2).Value, peso, celle.Item(4).Value, celle.Item(5).Value.ToString, celle.Item(6).Value}
        utente.aggiungiProdotto(cmbList.Text, prodotto, False, numQuantità.Value)

        ' last is taken from the chosen list so the shown total and a later undo refer to the same
        ' list.
        last = cmbList.Items.IndexOf(cmbList.Text)
        Form1.txtTotspesa.Text = CStr(tot(last))
        Form1.lblinfospesa.Text = "Nell'ordinazione " & cmbList.Text
        Form1.Label8.Text = "il totale attualmente è:"

        btmAnn.Enabled = True
        qntiniziale = numQuantità.Value

        celle = Nothing
        ToolTip1.InitialDelay = 100
        ToolTip1.SetToolTip(Button1, "Aggiunto " & Me.Text & " alla lista " & cmbList.Text)
        visualizza.Enabled = True
    End Sub


    Private Sub numQuantità_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numQuantità.ValueChanged

        ' Price times quantity: a price of 2.5 with quantity 3 gives "7.5     per (3)".
        lblPrezzoA.Text = Form1.data.Rows.Item(index).Cells.Item(6).Value * numQuantità.Value & "     per (" & numQuantità.Value & ")"

    End Sub

    Private Sub btmOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmOk.Click

        Me.Close()

        Form1.ProgressBar1.Value = 0

    End Sub

    Private Sub btmAnn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmAnn.Click
        ' Undo works on the order the product was added to, last, even if another was chosen since.
        cmbList.Text = cmbList.Items(last).ToString
        Dim celle As DataGridViewCellCollection = Form1.data.Rows.Item(index).Cells

        Dim peso As String
        Try
            peso = celle.Item(3).Value


        Catch ex As Exception

            peso = ""

        End Try
        Dim prodotto() As String = {celle.Item(1).Value, celle.Item(2).Value, peso, celle.Item(4).Value, celle.Item(5).Value.ToString, celle.Item(6).Value}

        ' The negative quantity of the last add reverses it; if the stored quantity then reaches
        ' 0, the product is removed from that list.
        utente.aggiungiProdotto(cmbList.Text, prodotto, False, -qntiniziale)

        Dim x As Long = utente.trovaProdotto(cmbList.Text, celle.Item(1).Value)

        If utente.GetTables(cmbList.Text).Rows.Item(x).Item(6) = 0 Then

            utente.eliminaProdotto(cmbList.Text, celle.Item(1).Value)

        End If

        Form1.ProgressBar1.Value = 0

        Form1.txtDescrizione.Text = "Done. Annullato l'aggiunta del prodotto " & celle.Item(2).Value & " all'ordinazione " & cmbList.Text & "."

        celle = Nothing
        btmAnn.Enabled = False
        Form1.txtTotspesa.Text = CStr(tot(last))
        Form1.lblinfospesa.Text = "Nell'ordinazione " & cmbList.Text
        Form1.Label8.Text = "il totale attualmente è:"


        ToolTip1.InitialDelay = 100
        ToolTip1.SetToolTip(Button1, "Annullata l'aggiunta di  " & Me.Text & " alla lista " & cmbList.Text)
        visualizza.Enabled = True


    End Sub
End Class
