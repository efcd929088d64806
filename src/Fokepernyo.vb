' Serves as the MDI main window: it saves its size and window state through beallito when it
' closes and restores them on load, then reads local and remote database settings and passes them
' to osztalyok. Five caption panels are painted with the same gradient fill and one-pixel outline,
' using the shared colour and pen fields. Clicking labels or pictures opens child forms inside
' this window. When the SzerverLokal setting is empty, Load also opens the settings form.
Imports System.Drawing.Drawing2D

Public Class Fokepernyo

    ''' <summary>
    ''' The keys written in FormClosing (formx, formy, wstate) are read back in Load through this
    ''' same object.
    ''' </summary>
    Dim beallito As New ClassBeallitasok(ClassBeallitasok.Config.PrivateFile)
    Dim OutlineWidth As Integer = 1
    ''' <summary>
    ''' The pen is created once with the form and shared by all five Paint handlers. Its width is
    ''' taken from OutlineWidth only at initialization, so changing OutlineWidth later leaves the
    ''' pen unchanged.
    ''' </summary>
    Dim OutlinePen As Pen = New Pen(Color.SteelBlue, OutlineWidth)
    Dim FirstGradientColor As Color = Color.SteelBlue
    Dim SecondGradientColor As Color = Color.LightSteelBlue

    'Főképernyő bezárása
    Private Sub Fokepernyo_FormClosing(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.FormClosing

        'Ablakméret mentése bezáráskor
        ' A minimized window saves its normal size and state.
        Dim minimalis As Boolean = (Me.WindowState = FormWindowState.Minimized)
        ' While the form is minimized, Width and Height give the minimized size, so RestoreBounds
        ' supplies the normal size instead.
        beallito.SaveSetting("formx", If(minimalis, Me.RestoreBounds.Width, Me.Width))
        beallito.SaveSetting("formy", If(minimalis, Me.RestoreBounds.Height, Me.Height))
        ' A minimized form is stored as Normal so the next start does not open minimized.
        ' Maximized and Normal are stored as they are.
        beallito.SaveSetting("wstate", If(minimalis, FormWindowState.Normal, Me.WindowState))

    End Sub

    'Főképernyő megnyitása
    Private Sub Fokepernyo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Only formx is checked. FormClosing writes all three keys together, so formy and wstate
        ' are expected whenever formx exists. The strings are converted implicitly, for example
        ' "800" becomes a width of 800.
        If Not beallito.GetSetting("formx") = "" Then
            'Ablakméret visszaállítása
            Me.Width = beallito.GetSetting("formx")
            Me.Height = beallito.GetSetting("formy")
            ' The size is applied before the state, so a window restored as Maximized returns to
            ' the saved width and height when un-maximized.
            Me.WindowState = beallito.GetSetting("wstate")
        End If

        'Indításkor legyen-e beállításablak?
        Dim szerverlokal As String = beallito.GetSetting("SzerverLokal")
        ' An empty SzerverLokal shows the settings form as an MDI child. Load does not stop here,
        ' and the empty values are still passed to osztalyok below.
        If szerverlokal = "" Then
            Beallitasok.MdiParent = Me
            Beallitasok.Show()
        End If


        'Adatforrások definiálása
        'Lokális adatbázis
        Dim AdatbazisLokal As String = beallito.GetSetting("AdatbazisLokal")
        Dim FelhasznaloLokal As String = beallito.GetSetting("FelhasznaloLokal")
        Dim JelszoLokal As String = beallito.GetSetting("JelszoLokal")

        'Publikus változók létrehozása
        osztalyok.Localhost(szerverlokal, AdatbazisLokal, FelhasznaloLokal, JelszoLokal)

        'Távoli adatbázis
        Dim szerver As String = beallito.GetSetting("SzerverTavoli")
        Dim AdatbazisTavoli As String = beallito.GetSetting("AdatbazisTavoli")
        Dim FelhasznaloTavoli As String = beallito.GetSetting("FelhasznaloTavoli")
        Dim JelszoTavoli As String = beallito.GetSetting("JelszoTavoli")
        ' The remote values are read and passed on the same way, with no empty check.
        osztalyok.Tavoli(szerver, AdatbazisTavoli, FelhasznaloTavoli, JelszoTavoli)
    End Sub

    'Tanácsadás gomb
    Private Sub TanacsadasCaption_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles TanacsadasCaption.Paint
        Dim g As Graphics = e.Graphics
        Dim PanelRect As New Rectangle(0, 0, TanacsadasCaption.Width, TanacsadasCaption.Height)
        ' The gradient covers the whole panel at 1 degree, so it is almost horizontal, running
        ' from FirstGradientColor on the left to SecondGradientColor on the right.
        Dim ButtonBrush As LinearGradientBrush = _
            New LinearGradientBrush(PanelRect, _
                                    FirstGradientColor, _
                                    SecondGradientColor, _
                                    1.0F, False)

        ' The fill starts at x=1 and is one pixel smaller than the panel in each direction. For a
        ' 120x30 panel it is Rectangle(1,0,119,29).
        g.FillRectangle(ButtonBrush, New Rectangle(1, 0, TanacsadasCaption.Width - 1, TanacsadasCaption.Height - 1))

        'Draw the outline
        Dim rectOutline As New Rectangle(0, 0, TanacsadasCaption.Width - 1, TanacsadasCaption.Height - 1)
        ' DrawRectangle draws on the far edges of its rectangle, so using width-1 and height-1
        ' keeps the right and bottom lines inside the panel: x=119 and y=29 for a 120x30 panel.
        e.Graphics.DrawRectangle(OutlinePen, rectOutline)
        'Dispose the objects
        ButtonBrush.Dispose()
    End Sub

    'Megrendelés gomb
    Private Sub MegrendelesCaption_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MegrendelesCaption.Paint
        Dim g As Graphics = e.Graphics
        Dim PanelRect As New Rectangle(0, 0, MegrendelesCaption.Width, MegrendelesCaption.Height)
        Dim ButtonBrush As LinearGradientBrush = _
            New LinearGradientBrush(PanelRect, _
                                    FirstGradientColor, _
                                    SecondGradientColor, _
                                    1.0F, False)

        ' Draws the same fill and outline as the Tanácsadás caption, sized to this panel.
        g.FillRectangle(ButtonBrush, New Rectangle(1, 0, MegrendelesCaption.Width - 1, MegrendelesCaption.Height - 1))

        'Draw the outline
        Dim rectOutline As New Rectangle(0, 0, MegrendelesCaption.Width - 1, MegrendelesCaption.Height - 1)
        e.Graphics.DrawRectangle(OutlinePen, rectOutline)
        ButtonBrush.Dispose()
    End Sub

    'Árajánlat gomb
    Private Sub ArajanlatCaption_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles ArajanlatCaption.Paint
        Dim g As Graphics = e.Graphics
        Dim PanelRect As New Rectangle(0, 0, ArajanlatCaption.Width, ArajanlatCaption.Height)
        Dim ButtonBrush As LinearGradientBrush = _
            New LinearGradientBrush(PanelRect, _
                                    FirstGradientColor, _
                                    SecondGradientColor, _
                                    1.0F, False)

        ' Draws the same fill and outline as the Tanácsadás caption, sized to this panel.
        g.FillRectangle(ButtonBrush, New Rectangle(1, 0, ArajanlatCaption.Width - 1, ArajanlatCaption.Height - 1))

        'Draw the outline
        Dim rectOutline As New Rectangle(0, 0, ArajanlatCaption.Width - 1, ArajanlatCaption.Height - 1)
        e.Graphics.DrawRectangle(OutlinePen, rectOutline)
        ButtonBrush.Dispose()
    End Sub

    'Vágás gomb
    Private Sub VagasCaption_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles VagasCaption.Paint
        Dim g As Graphics = e.Graphics
        Dim PanelRect As New Rectangle(0, 0, VagasCaption.Width, VagasCaption.Height)
        Dim ButtonBrush As LinearGradientBrush = _
            New LinearGradientBrush(PanelRect, _
                                    FirstGradientColor, _
                                    SecondGradientColor, _
                                    1.0F, False)

        ' Draws the same fill and outline as the Tanácsadás caption, sized to this panel.
        g.FillRectangle(ButtonBrush, New Rectangle(1, 0, VagasCaption.Width - 1, VagasCaption.Height - 1))

        'Draw the outline
        Dim rectOutline As New Rectangle(0, 0, VagasCaption.Width - 1, VagasCaption.Height - 1)
        e.Graphics.DrawRectangle(OutlinePen, rectOutline)
        ButtonBrush.Dispose()
    End Sub

    'Beállítások gomb
    Private Sub BeallitasokCaption_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles BeallitasokCaption.Paint
        Dim g As Graphics = e.Graphics
        Dim PanelRect As New Rectangle(0, 0, BeallitasokCaption.Width, BeallitasokCaption.Height)
        Dim ButtonBrush As LinearGradientBrush = _
            New LinearGradientBrush(PanelRect, _
                                    FirstGradientColor, _
                                    SecondGradientColor, _
                                    1.0F, False)

        ' Draws the same fill and outline as the Tanácsadás caption, sized to this panel.
        g.FillRectangle(ButtonBrush, New Rectangle(1, 0, BeallitasokCaption.Width - 1, BeallitasokCaption.Height - 1))

        'Draw the outline
        Dim rectOutline As New Rectangle(0, 0, BeallitasokCaption.Width - 1, BeallitasokCaption.Height - 1)
        e.Graphics.DrawRectangle(OutlinePen, rectOutline)
        ButtonBrush.Dispose()
    End Sub

    'Beállítások
    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        ' Opens the same settings form that Load shows when SzerverLokal is empty. PictureBox5
        ' does the same.
        Beallitasok.MdiParent = Me
        Beallitasok.Show()
    End Sub
    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        Beallitasok.MdiParent = Me
        Beallitasok.Show()
    End Sub

    'Tanácsadás
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        tanacsadas.MdiParent = Me
        tanacsadas.Show()
    End Sub
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' toltes is made visible only around attaching and showing tanacsadas. The Label1 path
        ' opens the same form without touching toltes.
        toltes.Visible = True
        tanacsadas.MdiParent = Me
        tanacsadas.Show()
        toltes.Visible = False
    End Sub

    'Árajánlat
    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click
        ' Setting MdiParent before Show makes the form open inside this window. The same order is
        ' used for every child form here.
        arajanlat.MdiParent = Me
        arajanlat.Show()
    End Sub

    'Vágás
    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click
        ' Opens Foliavago as a child of this window, with MdiParent set before Show.
        Foliavago.MdiParent = Me
        Foliavago.Show()
    End Sub

    'Megrendelés
    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click
        ' Opens megrendeles as a child of this window, with MdiParent set before Show.
        megrendeles.MdiParent = Me
        megrendeles.Show()
    End Sub
End Class
