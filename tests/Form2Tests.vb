''' <summary>
''' Drives Form1's exit through the prompt form: each test starts a fresh Form1 through Alusta,
''' makes an edit or none, clicks Välju, then presses one prompt button and checks whether Form1 was
''' disposed.
''' </summary>
Public Class Form2Tests

    Private ReadOnly Property Form2 As T2ring_kys.Form2
        Get
            ' Read anew on each access, since Alusta sets the default Form2 to Nothing before each
            ' test.
            Return Global.T2ring_kys.My.MyProject.Forms.Form2
        End Get
    End Property

    ''' <summary>
    ''' An edit on square 1 and a move to square 2, then Fail > Välju.
    ''' </summary>
    Private Sub MuudaJaValju(ByVal f As T2ring_kys.Form1)
        f.kysimuskast.Text = "Pooleli"
        ' Moving to square 2 keeps the edit, which square 1 shows again when chosen.
        f.kysimusenrkast.Value = 2
        f.VäljuToolStripMenuItem.PerformClick()
    End Sub

    <Fact>
    Public Sub Valju_IlmaMuudatusteta_SulgebAkna()
        Dim f = Alusta()
        f.UusToolStripMenuItem.PerformClick()
        f.VäljuToolStripMenuItem.PerformClick()
        Assert.True(f.IsDisposed)
        Assert.False(Form2.Visible)
    End Sub

    <Fact>
    Public Sub Valju_MuudatustegaKysib_TyhistaJatabMuudatused()
        Dim f = Alusta()
        f.UusToolStripMenuItem.PerformClick()
        MuudaJaValju(f)
        Assert.True(Form2.Visible)
        Assert.True(f.Visible)
        Form2.tyhistanupp.PerformClick()
        Assert.False(Form2.Visible)
        Assert.False(f.IsDisposed)
        f.kysimusenrkast.Value = 1
        Assert.Equal("Pooleli", f.kysimuskast.Text)
    End Sub

    <Fact>
    Public Sub AraSalvesta_SulgebAkna()
        Dim f = Alusta()
        MuudaJaValju(f)
        Form2.arasalvestanupp.PerformClick()
        Assert.False(Form2.Visible)
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub Salvesta_KirjutabFailiJaSulgebAkna()
        Dim f = Alusta()
        Dim fail = KaheRuuduFail()
        Ava(f, fail)
        MuudaJaValju(f)
        Form2.salvestanupp.PerformClick()
        ' Field 1 of the first line is square 1's question, so the file holds the edit.
        Assert.Equal("Pooleli", File.ReadAllLines(fail)(0).Split(";"c)(1))
        Assert.True(f.IsDisposed)
    End Sub
End Class
