' Edits a quiz file of up to 102 questions. Each question has a question text, four answers, the
' number of the correct answer, an action with a step count for a wrong answer and for a right
' one, and three colors for a round numbered marker. All of this lives in parallel arrays indexed
' by kysimusenr, which is the value in the number box minus one. Changing the box first copies the
' form into the arrays for the old index (salvestamassiivi), then fills the form from the new
' index (taidalahtrid) and repaints the marker. Files hold one semicolon-separated line per
' question, and muudetud tracks unsaved edits for exiting.
Imports System.IO

Public Class Form1
    Dim fail As StreamReader
    Dim kirjutamisfail As StreamWriter
    Dim algkaust As String
    Dim rida As String
    ''' <summary>
    ''' Current question index shared by nearly every method. Loading, saving and clearing also use
    ''' it as their loop counter, so it has to be reset from kysimusenrkast afterwards.
    ''' </summary>
    Dim kysimusenr As Integer = 1 'Hakkab alates küsimusest number üks, mitte null
    Dim i As Integer

    ''' <summary>
    ''' Set True when the form is copied into the arrays or an action combo changes, and back to
    ''' False after saving, opening or New. valju reads it to decide whether to close.
    ''' </summary>
    Public muudetud As Boolean = False
    ''' <summary>
    ''' True once a path is known from opening or Save As, which lets Save write straight to
    ''' failipath instead of asking for a name.
    ''' </summary>
    Dim failavatud As Boolean
    Dim failipath As String
    Dim failinimi As String

    Dim andmed() As String
    ''' <summary>
    ''' Parallel per-question arrays, where slot n holds question n+1. oigevastus is 1 to 4 for the
    ''' checked answer and 0 for none. The Tegevus arrays hold a combo index, where 1 means the
    ''' matching Samm value is used.
    ''' </summary>
    Dim kysitakse(0 To 102) As Boolean
    Dim kysimus(0 To 102) As String
    Dim vastus1(0 To 102) As String
    Dim vastus2(0 To 102) As String
    Dim vastus3(0 To 102) As String
    Dim vastus4(0 To 102) As String
    Dim oigevastus(0 To 102) As Integer
    Dim valeVTegevus(0 To 102) As Integer
    Dim valeVSamm(0 To 102) As Integer
    Dim oigeVTegevus(0 To 102) As Integer
    Dim oigeVSamm(0 To 102) As Integer

    ''' <summary>
    ''' Pixel offsets of the number inside the 36-pixel marker. The x offset is recomputed on every
    ''' paint by arvutaNumbriNiheX.
    ''' </summary>
    Dim numbrinihex As Integer = 9
    Dim numbrinihey As Integer = 11
    Dim tekst As New Font("Arial", 10, FontStyle.Bold)
    Dim raam(0 To 102) As Color
    Dim taust(0 To 102) As Color
    Dim numbrivarv(0 To 102) As Color


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tyhistaFailinimi()
        algkaust = CurDir() 'hangib programmi asukoha(faili)
        ' Defaults must be in place before taidalahtrid, so the first marker is drawn black on
        ' white with a blue number.
        taidadefaultmassiivid()
        taidalahtrid()
    End Sub

    ''' <summary>
    ''' Gives slots 0 to 101 a black frame, a white fill, a blue number, no correct answer and the
    ''' asked flag set.
    ''' </summary>
    Sub taidadefaultmassiivid()
        For i = 0 To 101
            raam(i) = Color.Black
            taust(i) = Color.White
            numbrivarv(i) = Color.Blue
            oigevastus(i) = 0
            kysitakse(i) = True
        Next
    End Sub

    ''' <summary>
    ''' Reads every line of the already opened reader fail into consecutive slots, starting from 0.
    ''' Each line needs at least 14 fields in the order kirjutafaili writes them. A short line, or a
    ''' non-number where CInt expects one, throws, and the Finally still closes the reader.
    ''' </summary>
    Sub loeandmed()
        Try
            kysimusenr = 0
            rida = fail.ReadLine()
            While rida IsNot Nothing
                andmed = rida.Split(";")
                ' Only the exact text "jah" marks a question as asked; anything else clears the
                ' flag.
                If andmed(0).Equals("jah") Then
                    kysitakse(kysimusenr) = True
                Else
                    kysitakse(kysimusenr) = False
                End If
                kysimus(kysimusenr) = andmed(1)
                vastus1(kysimusenr) = andmed(2)
                vastus2(kysimusenr) = andmed(3)
                vastus3(kysimusenr) = andmed(4)
                vastus4(kysimusenr) = andmed(5)
                oigevastus(kysimusenr) = CInt(andmed(6))
                ' Columns 7 and 8 belong to the right-answer action and columns 9 and 10 to the
                ' wrong-answer action, matching the write order, even though they are assigned
                ' here out of sequence.
                valeVTegevus(kysimusenr) = CInt(andmed(9))
                valeVSamm(kysimusenr) = CInt(andmed(10))
                oigeVTegevus(kysimusenr) = CInt(andmed(7))
                oigeVSamm(kysimusenr) = CInt(andmed(8))
                ' Colors are stored as signed ARGB integers as produced by ToArgb, so opaque
                ' colors appear as negative numbers.
                raam(kysimusenr) = Color.FromArgb(CInt(andmed(11)))
                taust(kysimusenr) = Color.FromArgb(CInt(andmed(12)))
                numbrivarv(kysimusenr) = Color.FromArgb(CInt(andmed(13)))
                kysimusenr += 1
                rida = fail.ReadLine()
            End While
        Finally
            fail.Close()
        End Try
    End Sub


    Sub taidalahtrid()
        ' The box counts from 1 and the arrays from 0, so a box value of 5 shows slot 4.
        kysimusenr = kysimusenrkast.Value - 1
        If kysitakse(kysimusenr) Then
            kysitaksecheck.Checked = True
        Else
            kysitaksecheck.Checked = False
        End If
        kysimuskast.Text = kysimus(kysimusenr)
        vastus1kast.Text = vastus1(kysimusenr)
        vastus2kast.Text = vastus2(kysimusenr)
        vastus3kast.Text = vastus3(kysimusenr)
        vastus4kast.Text = vastus4(kysimusenr)

        ' Case 0 clears all four radio buttons, which is how an empty question shows no correct
        ' answer.
        Select Case oigevastus(kysimusenr)
            Case 1
                vastus1oige.Checked = True
                vastus2oige.Checked = False
                vastus3oige.Checked = False
                vastus4oige.Checked = False
            Case 2
                vastus1oige.Checked = False
                vastus2oige.Checked = True
                vastus3oige.Checked = False
                vastus4oige.Checked = False
            Case 3
                vastus1oige.Checked = False
                vastus2oige.Checked = False
                vastus3oige.Checked = True
                vastus4oige.Checked = False
            Case 4
                vastus1oige.Checked = False
                vastus2oige.Checked = False
                vastus3oige.Checked = False
                vastus4oige.Checked = True
            Case 0
                vastus1oige.Checked = False
                vastus2oige.Checked = False
                vastus3oige.Checked = False
                vastus4oige.Checked = False
        End Select

        ' Setting SelectedIndex in code does not raise SelectionChangeCommitted, so filling the
        ' form leaves muudetud unchanged. Index 1 is the only choice that shows the step box.
        valeCombo.SelectedIndex = valeVTegevus(kysimusenr)
        If valeCombo.SelectedIndex = 1 Then
            tagasisamm.Value = valeVSamm(kysimusenr)
            tagasisamm.Visible = True
            tagasisammtekst.Visible = True
        Else
            tagasisamm.Visible = False
            tagasisammtekst.Visible = False
        End If

        oigeCombo.SelectedIndex = oigeVTegevus(kysimusenr)
        If oigeCombo.SelectedIndex = 1 Then
            edasisamm.Value = oigeVSamm(kysimusenr)
            edasisamm.Visible = True
            edasisammtekst.Visible = True
        Else
            edasisamm.Visible = False
            edasisammtekst.Visible = False
        End If

        raamnupp.ForeColor = raam(kysimusenr)
        taustnupp.ForeColor = taust(kysimusenr)
        numbernupp.ForeColor = numbrivarv(kysimusenr)

        'peidab maha "sama nagu eelmine"-nupu
        If kysimusenr = 0 Then
            eelmisenupp.Visible = False
        Else
            eelmisenupp.Visible = True
        End If
        ' Forces pilt_Paint to redraw the marker with the new slot's colors and number.
        pilt.Refresh()
    End Sub

    Private Sub pilt_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pilt.Paint
        'Kõigepealt joonistab asukohamärgi, siis numbri
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias 'saab ilusama ring
        e.Graphics.FillEllipse(New SolidBrush(taust(kysimusenr)), 0, 0, 36, 36) 'täidab asukohamärgi
        e.Graphics.DrawEllipse(New Pen(raam(kysimusenr), 1), 0, 0, 36, 36)
        '^ tyhistab asukohamärgi vana raami, siis joonistab selle uuesti
        numbrinihex = arvutaNumbriNiheX(kysimusenr)
        ' Draws kysimusenr + 1, the one-based number, converted to text. For slot 14 the offset
        ' call returns 9, so "15" starts 9 pixels from the left and 11 pixels from the top.
        e.Graphics.DrawString(kysimusenr + 1, tekst, New SolidBrush(numbrivarv(kysimusenr)), numbrinihex, numbrinihey)
        '\__kirjutab numbri sinna
    End Sub


    ''' <summary>
    ''' Picks a left offset from the zero-based index so that numbers of different widths sit near
    ''' the middle. Slots below 9 (numbers 1–9) get 13, slots 9 to 18 (10–19) get 9, slots 19 to 98
    ''' (20–99) get 10, and slots from 99 up (100 and over) get 6. The result is also stored in
    ''' numbrinihex.
    ''' </summary>
    Function arvutaNumbriNiheX(ByVal number)
        If number < 9 Then
            numbrinihex = 13
        ElseIf number >= 9 And number < 19 Then
            numbrinihex = 9
        ElseIf number >= 19 And number < 99 Then
            numbrinihex = 10
        ElseIf number >= 99 Then
            numbrinihex = 6
        End If
        Return numbrinihex
    End Function


    Private Sub UusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UusToolStripMenuItem.Click
        ' Resets the title and the question data, then refills the form. The color arrays are not
        ' touched by tyhjendaMassiivid.
        tyhistaFailinimi()
        tyhjendaMassiivid()
        taidalahtrid()
    End Sub

    ''' <summary>
    ''' Copies the form into slot kysimusenr, which still names the question on screen because
    ''' callers run this before taidalahtrid changes the index.
    ''' </summary>
    Sub salvestamassiivi()
        muudetud = True
        If kysitaksecheck.Checked Then
            kysitakse(kysimusenr) = True
        Else
            kysitakse(kysimusenr) = False
        End If

        kysimus(kysimusenr) = kysimuskast.Text
        vastus1(kysimusenr) = vastus1kast.Text
        vastus2(kysimusenr) = vastus2kast.Text
        vastus3(kysimusenr) = vastus3kast.Text
        vastus4(kysimusenr) = vastus4kast.Text
        ' If no radio button is checked, oigevastus keeps whatever value the slot already had.
        If vastus1oige.Checked Then
            oigevastus(kysimusenr) = 1
        ElseIf vastus2oige.Checked Then
            oigevastus(kysimusenr) = 2
        ElseIf vastus3oige.Checked Then
            oigevastus(kysimusenr) = 3
        ElseIf vastus4oige.Checked Then
            oigevastus(kysimusenr) = 4
        End If

        valeVTegevus(kysimusenr) = valeCombo.SelectedIndex
        ' Step values are stored even while their boxes are hidden, so a step survives switching
        ' the action away and back.
        valeVSamm(kysimusenr) = tagasisamm.Value
        oigeVTegevus(kysimusenr) = oigeCombo.SelectedIndex
        oigeVSamm(kysimusenr) = edasisamm.Value
    End Sub

    ''' <summary>
    ''' Empties slots 0 to 101 and leaves kysimusenr at 102, so the following taidalahtrid has to
    ''' reset it from the box.
    ''' </summary>
    Sub tyhjendaMassiivid()
        muudetud = False
        kysimusenr = 0
        While kysimusenr < 102
            kysitakse(kysimusenr) = False
            kysimus(kysimusenr) = ""
            vastus1(kysimusenr) = ""
            vastus2(kysimusenr) = ""
            vastus3(kysimusenr) = ""
            vastus4(kysimusenr) = ""
            oigevastus(kysimusenr) = 0
            valeVTegevus(kysimusenr) = 0
            valeVSamm(kysimusenr) = 0
            oigeVTegevus(kysimusenr) = 0
            oigeVSamm(kysimusenr) = 0
            kysimusenr += 1
        End While
    End Sub

    ''' <summary>
    ''' Runs only for choices the user makes. Index 1 reveals the back-step box, preloaded with the
    ''' slot's stored step.
    ''' </summary>
    Private Sub valeCombo_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles valeCombo.SelectionChangeCommitted
        muudetud = True
        If valeCombo.SelectedIndex = 1 Then
            tagasisamm.Value = valeVSamm(kysimusenr)
            tagasisamm.Visible = True
            tagasisammtekst.Visible = True
        Else
            tagasisamm.Visible = False
            tagasisammtekst.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the right-answer action and its forward-step box.
    ''' </summary>
    Private Sub oigeCombo_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles oigeCombo.SelectionChangeCommitted
        muudetud = True
        If oigeCombo.SelectedIndex = 1 Then
            edasisamm.Value = oigeVSamm(kysimusenr)
            edasisamm.Visible = True
            edasisammtekst.Visible = True
        Else
            edasisamm.Visible = False
            edasisammtekst.Visible = False
        End If
    End Sub

    Private Sub SalvestaNimegaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalvestaNimegaToolStripMenuItem.Click
        salvestaDialoog.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs after the user confirms a Save As name. The form is stored first and the path and title
    ''' are set. The file is then emptied and closed, and a new writer is opened for kirjutafaili,
    ''' which closes it.
    ''' </summary>
    Private Sub salvestaDialoog_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles salvestaDialoog.FileOk
        salvestamassiivi()
        kirjutamisfail = New StreamWriter(salvestaDialoog.FileName, False)
        failipath = salvestaDialoog.FileName
        muudaFailinimi()
        kirjutamisfail.Write("")
        kirjutamisfail.Close()
        kirjutamisfail = New StreamWriter(salvestaDialoog.FileName, False)
        kirjutafaili()
    End Sub

    ''' <summary>
    ''' Writes slots 0 to 101 as 102 lines, in the column order loeandmed expects, through the
    ''' shared writer kirjutamisfail, which the caller must already have opened. Texts are written
    ''' as they are, so the format relies on them holding no semicolon.
    ''' </summary>
    Sub kirjutafaili()
        kysimusenr = 0
        While kysimusenr < 102
            If kysitakse(kysimusenr) Then
                rida = "jah"
            Else
                rida = "ei"
            End If
            rida = rida + ";" + kysimus(kysimusenr)
            rida = rida + ";" + vastus1(kysimusenr)
            rida = rida + ";" + vastus2(kysimusenr)
            rida = rida + ";" + vastus3(kysimusenr)
            rida = rida + ";" + vastus4(kysimusenr)
            rida = rida & ";" & oigevastus(kysimusenr)
            rida = rida & ";" & oigeVTegevus(kysimusenr)
            rida = rida & ";" & oigeVSamm(kysimusenr)
            rida = rida & ";" & valeVTegevus(kysimusenr)
            rida = rida & ";" & valeVSamm(kysimusenr)
            rida = rida & ";" & raam(kysimusenr).ToArgb
            rida = rida & ";" & taust(kysimusenr).ToArgb
            rida = rida & ";" & numbrivarv(kysimusenr).ToArgb
            kirjutamisfail.WriteLine(rida)
            kysimusenr += 1
        End While

        muudetud = False
        kirjutamisfail.Close()
        ' Restores the on-screen index, because the loop left kysimusenr at 102.
        kysimusenr = kysimusenrkast.Value - 1
    End Sub

    Private Sub AvaKüsimustikToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AvaKüsimustikToolStripMenuItem.Click
        avaDialoog.ShowDialog()
    End Sub

    Private Sub avaDialoog_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles avaDialoog.FileOk
        ' If the box was not already 1, this raises ValueChanged. That stores the form into the
        ' old slot and shows question 1 before the file overwrites the arrays.
        kysimusenrkast.Value = 1
        fail = New StreamReader(avaDialoog.FileName)
        failipath = avaDialoog.FileName
        muudetud = False
        muudaFailinimi()
        ' loeandmed consumes and closes fail, then taidalahtrid shows the loaded question 1.
        loeandmed()
        taidalahtrid()
    End Sub

    Sub SalvestaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalvestaToolStripMenuItem.Click
        salvestamassiivi()
        ' Without a known path, the Save As dialog takes over and its FileOk handler does the
        ' writing. StreamWriter(failipath) replaces the file's contents.
        If failavatud Then
            kirjutamisfail = New StreamWriter(failipath)
            kirjutafaili()
        Else
            salvestaDialoog.ShowDialog()
        End If

    End Sub

    Sub muudaFailinimi()
        failavatud = True
        ' Keeps the text after the last backslash, so "kaust\test.kys" gives "test.kys". With no
        ' backslash, LastIndexOf returns -1 and the whole path is kept.
        failinimi = failipath.Substring(failipath.LastIndexOf("\") + 1)
        Me.Text = "Küsimuste koostaja - " + failinimi

    End Sub

    Sub tyhistaFailinimi()
        failavatud = False
        Me.Text = "Küsimuste koostaja - untitled.kys"
    End Sub


    ''' <summary>
    ''' Fires for user and code changes of the box alike. The order matters, since salvestamassiivi
    ''' must save the old slot before taidalahtrid moves kysimusenr.
    ''' </summary>
    Private Sub kysimusenrkast_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kysimusenrkast.ValueChanged
        salvestamassiivi()
        taidalahtrid()
    End Sub


    Private Sub VäljuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VäljuToolStripMenuItem.Click
        valju()
    End Sub

    Sub valju()
        ' With unsaved edits the form stays open and Form2 is shown instead; otherwise the window
        ' closes.
        If muudetud Then
            Form2.Visible = True
        Else
            Me.Close()
        End If
    End Sub

    ' - - - Värvinupud - - -
    Private Sub raamnupp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles raamnupp.Click
        ' Opens a color picker preset to the slot's frame color. Only OK stores the pick and tints
        ' the button text, but the marker is repainted either way.
        Dim valikakast As New ColorDialog
        valikakast.AllowFullOpen = True
        valikakast.ShowHelp = True
        valikakast.Color = raam(kysimusenr)
        If (valikakast.ShowDialog() = DialogResult.OK) Then
            raam(kysimusenr) = valikakast.Color
            raamnupp.ForeColor = valikakast.Color
        End If
        pilt.Refresh()
    End Sub

    Private Sub taustnupp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles taustnupp.Click
        ' Same flow for the fill color.
        Dim valikakast As New ColorDialog
        valikakast.AllowFullOpen = True
        valikakast.ShowHelp = True
        valikakast.Color = taust(kysimusenr)
        If (valikakast.ShowDialog() = DialogResult.OK) Then
            taust(kysimusenr) = valikakast.Color
            taustnupp.ForeColor = valikakast.Color
        End If
        pilt.Refresh()
    End Sub

    Private Sub numbernupp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numbernupp.Click
        ' Same flow for the number color.
        Dim valikakast As New ColorDialog
        valikakast.AllowFullOpen = True
        valikakast.ShowHelp = True
        valikakast.Color = numbrivarv(kysimusenr)
        If (valikakast.ShowDialog() = DialogResult.OK) Then
            numbrivarv(kysimusenr) = valikakast.Color
            numbernupp.ForeColor = valikakast.Color
        End If
        pilt.Refresh()
    End Sub

    Private Sub eelmisenupp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eelmisenupp.Click
        ' Copies the previous slot's three colors. taidalahtrid then updates the button tints and
        ' repaints the marker.
        taust(kysimusenr) = taust(kysimusenr - 1)
        raam(kysimusenr) = raam(kysimusenr - 1)
        numbrivarv(kysimusenr) = numbrivarv(kysimusenr - 1)
        taidalahtrid()
    End Sub

    'Hiire värviga käitumine
    Private Sub raamnupp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles raamnupp.MouseEnter
        ' Shows a hand cursor while the pointer is over a clickable color or copy button, and the
        ' arrow again on leaving.
        Me.Cursor = System.Windows.Forms.Cursors.Hand
    End Sub

    Private Sub raamnupp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles raamnupp.MouseLeave
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub
    Private Sub taustnupp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles taustnupp.MouseEnter
        Me.Cursor = System.Windows.Forms.Cursors.Hand
    End Sub

    Private Sub taustnupp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles taustnupp.MouseLeave
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    Private Sub numbernupp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles numbernupp.MouseEnter
        Me.Cursor = System.Windows.Forms.Cursors.Hand
    End Sub

    Private Sub numbernupp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles numbernupp.MouseLeave
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    Private Sub eelmisenupp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles eelmisenupp.MouseEnter
        Me.Cursor = System.Windows.Forms.Cursors.Hand
    End Sub

    Private Sub eelmisenupp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles eelmisenupp.MouseLeave
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub
End Class
