Imports Pro2View

''' <summary>
''' Each test gets a fresh, shown main window and an empty temp folder, and Dispose removes both.
''' </summary>
Public Class FrmMainTests
    Implements IDisposable

    Private ReadOnly Principale As New frmMain()
    Private ReadOnly Cartella As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        Directory.CreateDirectory(Cartella)
        ' The window is shown at construction so that each test can click its items and capture
        ' its view.
        Principale.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Principale.Dispose()
        Directory.Delete(Cartella, True)
    End Sub

    ' Writes the file, then clicks while a timer answers, as a user would, each modal form that
    ' comes up: the file dialog gets the path and Open, a message box its OK. Returns their types.
    Private Function Apri(nome As String, testo As String, clic As Action) As List(Of String)
        Dim percorso = Path.Combine(Cartella, nome)
        File.WriteAllText(percorso, testo)
        Dim risposti As New List(Of Form)
        ' A Windows Forms timer ticks on the UI thread, so it keeps firing inside the modal loops
        ' that clic starts and can answer them.
        Using t As New Timer With {.Interval = 300}
            AddHandler t.Tick, Sub()
                                   ' The forms are copied to a list because clicking a button
                                   ' closes a form and changes OpenForms, and risposti keeps any
                                   ' dialog from being answered twice.
                                   For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso Not risposti.Contains(x)).ToList()
                                       risposti.Add(f)
                                       ' An editable combo box marks the file dialog, whose file
                                       ' name box gets the path; a form without one gets OK, as a
                                       ' message box would.
                                       Dim nomeFile = Tutti(f).OfType(Of ComboBox)().FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                                       If nomeFile IsNot Nothing Then nomeFile.Text = percorso
                                       Tutti(f).OfType(Of Button)().First(Function(b) b.Text = If(nomeFile Is Nothing, "OK", "Open")).PerformClick()
                                   Next
                               End Sub
            t.Start()
            clic()
        End Using
        Return risposti.Select(Function(f) f.GetType().FullName).ToList()
    End Function

    Private Shared Function Tutti(c As Control) As IEnumerable(Of Control)
        ' Flattens nested controls depth-first, so buttons and boxes inside panels are found too.
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Tutti(x)))
    End Function

    ' Whether View painted black the pixel x from its left and y up from its bottom edge.
    Private Function Nero(x As Integer, y As Integer) As Boolean
        Using bmp As New Bitmap(Principale.View.Width, Principale.View.Height)
            Principale.View.DrawToBitmap(bmp, New Rectangle(0, 0, bmp.Width, bmp.Height))
            ' The row is flipped because the viewer draws each point at Height minus its y.
            Return bmp.GetPixel(x, bmp.Height - y).ToArgb() = Color.Black.ToArgb()
        End Using
    End Function

    <Fact>
    Public Sub HpglFromBothEntryPointsIsDrawn()
        ' The stroke from (100,100) to (900,100) is expected on pixel row 10 and not on row 20.
        Apri("a.plt", "IN;PU100,100;PD900,100;", AddressOf Principale.btnOpen.PerformButtonClick)
        Assert.True(Nero(50, 10))
        Assert.False(Nero(50, 20))
        ' PA with a space-separated pair moves with the pen up; only the new line on row 30 should
        ' remain, since each load replaces the strokes.
        Apri("b.hpgl", "IN;SP1;PA100 300;PD900,300;PU;", AddressOf Principale.btnOpenHPGL.PerformClick)
        Assert.True(Nero(50, 30))
        Assert.False(Nero(50, 10))
    End Sub

    <Fact>
    Public Sub IsoFileIsDrawnWithModalPenAndMissingWords()
        ' G01 draws to X900 at Y200, N3 keeps G01 and the old X to draw up to Y800, and G0 moves
        ' back without drawing, so no top edge appears.
        Apri("c.iso", "%" & vbLf & "N1 G00 X100 Y200" & vbLf & "N2 G01 X900" & vbLf & "N3 Y800" & vbLf & "N4 G0 X100", AddressOf Principale.btnOpenISO.PerformClick)
        Assert.True(Nero(50, 20))
        Assert.True(Nero(90, 50))
        Assert.False(Nero(50, 80))
    End Sub

    <Fact>
    Public Sub CoordinateThatDoesNotParseShowsMessageBoxAndWindowStays()
        ' The letter O in 1O0 fails to parse, so the file dialog is answered first, then a message
        ' box, and the window stays open.
        Dim risposti = Apri("d.plt", "IN;PU0,0;PD1O0,100;", AddressOf Principale.btnOpenHPGL.PerformClick)
        Assert.Equal(2, risposti.Count)
        Assert.Contains("MessageBox", risposti(1))
        Assert.True(Principale.Visible)
    End Sub

    <Fact>
    Public Sub InfoShowsTheProgramVersion()
        Principale.InfoToolStripMenuItem.PerformClick()
        Dim info = Application.OpenForms.OfType(Of frmInfo)().Single()
        ' frmInfo shows My.Application.Info.Version, which is the assembly version.
        Assert.Contains(GetType(frmMain).Assembly.GetName().Version.ToString(), info.lblVersione.Text)
        info.Close()
    End Sub

    <Fact>
    Public Sub ToolbarExitAndFileExitCloseTheWindow()
        ' Both exit commands are expected to dispose the form, and a second window is needed to
        ' test the menu item.
        Principale.btnExit.PerformClick()
        Assert.True(Principale.IsDisposed)
        Dim altro As New frmMain()
        altro.Show()
        altro.EsciToolStripMenuItem.PerformClick()
        Assert.True(altro.IsDisposed)
    End Sub
End Class
