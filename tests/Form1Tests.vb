<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The tests use the forms as the program does: the default instances, and the controls' own
''' properties and events, so that the forms' Handles wiring runs.
''' </summary>
Friend Module Kasutaja

    ''' <summary>
    ''' A new start: the default instances are made anew and Form1 is shown, so that its Load runs.
    ''' </summary>
    Function Alusta() As T2ring_kys.Form1
        With Global.T2ring_kys.My.MyProject.Forms
            .Form2 = Nothing
            .Form1 = Nothing
            .Form1.Show()
            Return .Form1
        End With
    End Function

    ''' <summary>
    ''' Calls a protected method such as OnClick or OnFileOk, which raises the control's event.
    ''' </summary>
    Sub Tekita(ByVal kes As Object, ByVal meetod As String, ByVal ParamArray argumendid() As Object)
        kes.GetType().GetMethod(meetod, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(kes, argumendid)
    End Sub

    ''' <summary>
    ''' A user's choice in a list: SelectionChangeCommitted follows the new index.
    ''' </summary>
    Sub Vali(ByVal kast As ComboBox, ByVal indeks As Integer)
        kast.SelectedIndex = indeks
        Tekita(kast, "OnSelectionChangeCommitted", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' The user's Cancel in the next dialog that opens: the newest open form is closed.
    ''' </summary>
    Sub Loobu()
        Dim kell As New Timer With {.Interval = 100}
        AddHandler kell.Tick, Sub()
                                  kell.Dispose()
                                  Application.OpenForms(Application.OpenForms.Count - 1).Close()
                              End Sub
        kell.Start()
    End Sub

    Sub Ava(ByVal f As T2ring_kys.Form1, ByVal fail As String)
        f.avaDialoog.FileName = fail
        Tekita(f.avaDialoog, "OnFileOk", New CancelEventArgs())
    End Sub

    ''' <summary>
    ''' Square 1: asked, answer 2, right answer "Liigu lõppu", wrong answer "Liigu tagasi" 3 steps,
    ''' red frame, yellow fill, green number. Square 2: "Jah" is not asked, answer 4, "Liigu edasi"
    ''' 2 steps, "Liigu algusse", black, white and blue.
    ''' </summary>
    Function KaheRuuduFail() As String
        Dim fail = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".kys")
        File.WriteAllLines(fail, {"jah;K1;a;b;c;d;2;3;0;1;3;-65536;-256;-16744448",
                                  "Jah;K2;e;f;g;h;4;1;2;2;0;-16777216;-1;-16776961"})
        Return fail
    End Function

    ''' <summary>
    ''' What the controls show of the square, in the file's order; "-" for a hidden step box.
    ''' </summary>
    Function Ruut(ByVal f As T2ring_kys.Form1) As String
        Dim oige = Array.FindIndex({f.vastus1oige, f.vastus2oige, f.vastus3oige, f.vastus4oige}, Function(r) r.Checked) + 1
        Return String.Join(";", f.kysitaksecheck.Checked, f.kysimuskast.Text, f.vastus1kast.Text, f.vastus2kast.Text,
                           f.vastus3kast.Text, f.vastus4kast.Text, oige,
                           f.oigeCombo.SelectedIndex, If(f.edasisamm.Visible, f.edasisamm.Value, "-"),
                           f.valeCombo.SelectedIndex, If(f.tagasisamm.Visible, f.tagasisamm.Value, "-"),
                           f.raamnupp.ForeColor.ToArgb, f.taustnupp.ForeColor.ToArgb, f.numbernupp.ForeColor.ToArgb)
    End Function
End Module

Public Class Form1Tests

    <Fact>
    Public Sub Start_AvabForm1RuudugaYks()
        Dim f = Alusta()
        Dim rakendus = Global.T2ring_kys.My.MyProject.Application
        Tekita(rakendus, "OnCreateMainForm")
        Assert.Same(f, rakendus.GetType().GetProperty("MainForm", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(rakendus))
        Assert.Equal("Küsimuste koostaja - untitled.kys", f.Text)
        Assert.Equal(1D, f.kysimusenrkast.Value)
        Assert.Equal(String.Join(";", True, Color.Black.ToArgb, Color.White.ToArgb, Color.Blue.ToArgb),
                     String.Join(";", f.kysitaksecheck.Checked, f.raamnupp.ForeColor.ToArgb, f.taustnupp.ForeColor.ToArgb, f.numbernupp.ForeColor.ToArgb))
    End Sub

    <Fact>
    Public Sub Numbrikast_HoiabRuutudeSeadeid()
        Dim f = Alusta()
        f.kysitaksecheck.Checked = False
        f.kysimuskast.Text = "Mis on 2+2?"
        f.vastus1kast.Text = "3"
        f.vastus2kast.Text = "4"
        f.vastus3kast.Text = "5"
        f.vastus4kast.Text = "6"
        f.vastus2oige.Checked = True
        Vali(f.oigeCombo, 1)
        f.edasisamm.Value = 3
        Vali(f.valeCombo, 2)
        Assert.True(f.edasisamm.Visible)
        Assert.False(f.tagasisamm.Visible)
        Dim ruut1 = Ruut(f)

        f.kysimusenrkast.Value = 2
        Assert.Equal("", f.kysimuskast.Text)
        f.kysimuskast.Text = "Teine"
        Vali(f.oigeCombo, 3)
        Vali(f.valeCombo, 1)
        f.tagasisamm.Value = 5
        Assert.False(f.edasisamm.Visible)
        Assert.True(f.tagasisamm.Visible)
        Dim ruut2 = Ruut(f)

        f.kysimusenrkast.Value = 1
        Assert.StartsWith("False;Mis on 2+2?;3;4;5;6;2;1;3;2;-;", ruut1)
        Assert.Equal(ruut1, Ruut(f))
        f.kysimusenrkast.Value = 2
        Assert.Equal(ruut2, Ruut(f))
    End Sub

    <Fact>
    Public Sub SamaVarviMisEelmine_KopeeribEelmiseRuuduVarvid()
        Dim f = Alusta()
        Ava(f, KaheRuuduFail())
        Assert.False(f.eelmisenupp.Visible)
        f.kysimusenrkast.Value = 2
        Assert.True(f.eelmisenupp.Visible)
        Assert.Equal(Color.Black.ToArgb, f.raamnupp.ForeColor.ToArgb)
        Tekita(f.eelmisenupp, "OnClick", EventArgs.Empty)
        Assert.EndsWith(";-65536;-256;-16744448", Ruut(f))
    End Sub

    <Fact>
    Public Sub UusKysimustik_TyhjendabRuudud()
        Dim f = Alusta()
        Ava(f, KaheRuuduFail())
        f.UusToolStripMenuItem.PerformClick()
        Assert.Equal("Küsimuste koostaja - untitled.kys", f.Text)
        Assert.Equal("False;;;;;;0;0;-;0;-;-65536;-256;-16744448", Ruut(f))
        f.kysimusenrkast.Value = 2
        Assert.StartsWith("False;;;;;;0;0;-;0;-;", Ruut(f))
    End Sub

    <Fact>
    Public Sub AvaKysimustik_NaitabFailiRuute()
        Dim f = Alusta()
        Dim fail = KaheRuuduFail()
        f.kysimusenrkast.Value = 2
        Ava(f, fail)
        Assert.EndsWith(Path.GetFileName(fail), f.Text)
        Assert.Equal(1D, f.kysimusenrkast.Value)
        Assert.Equal("True;K1;a;b;c;d;2;3;-;1;3;-65536;-256;-16744448", Ruut(f))
        f.kysimusenrkast.Value = 2
        Assert.Equal("False;K2;e;f;g;h;4;1;2;2;-;-16777216;-1;-16776961", Ruut(f))
    End Sub

    <Fact>
    Public Sub Salvesta_KirjutabAvatudFaili()
        Dim f = Alusta()
        ' The name dialog cancelled: the set stays unsaved, so Välju asks.
        Loobu()
        f.SalvestaToolStripMenuItem.PerformClick()
        f.VäljuToolStripMenuItem.PerformClick()
        Assert.False(f.IsDisposed)
        Assert.True(Global.T2ring_kys.My.MyProject.Forms.Form2.Visible)
        ' A folder whose name holds "\": Salvesta writes to the whole path, not to the text after it.
        Dim kaust = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & "\kaust")
        Directory.CreateDirectory(kaust)
        Dim fail = Path.Combine(kaust, "ruudud.kys")
        File.Move(KaheRuuduFail(), fail)
        Ava(f, fail)
        f.kysimuskast.Text = "Muudetud"
        f.SalvestaToolStripMenuItem.PerformClick()
        Dim read = File.ReadAllLines(fail)
        Assert.Equal(102, read.Length)
        Assert.Equal("Muudetud", read(0).Split(";"c)(1))
    End Sub

    <Fact>
    Public Sub SalvestaUudeFaili_AvabSalvestatuTagasi()
        Dim f = Alusta()
        Ava(f, KaheRuuduFail())
        f.kysimuskast.Text = "Uus küsimus"
        f.vastus3oige.Checked = True
        Vali(f.oigeCombo, 1)
        f.edasisamm.Value = 4
        Vali(f.valeCombo, 2)
        Dim ruut1 = Ruut(f)
        f.kysimusenrkast.Value = 2
        f.kysitaksecheck.Checked = True
        f.vastus1kast.Text = "Uus vastus"
        Vali(f.oigeCombo, 0)
        Vali(f.valeCombo, 1)
        f.tagasisamm.Value = 6
        Dim ruut2 = Ruut(f)

        Dim fail = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".kys")
        f.salvestaDialoog.FileName = fail
        Tekita(f.salvestaDialoog, "OnFileOk", New CancelEventArgs())
        Dim read = File.ReadAllLines(fail)
        Assert.Equal(102, read.Length)
        Assert.All(read, Sub(r) Assert.Equal(14, r.Split(";"c).Length))

        f = Alusta()
        Ava(f, fail)
        Assert.Equal(ruut1, Ruut(f))
        f.kysimusenrkast.Value = 2
        Assert.Equal(ruut2, Ruut(f))
    End Sub
End Class
