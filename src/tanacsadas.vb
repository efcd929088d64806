' Declares a Windows Forms window built from three tab pages, split containers, data grids, combo
' boxes, text boxes and buttons, plus a print dialog, a print preview dialog and a print document.
' The controls are Friend WithEvents fields, so any code in the same assembly can reach them and
' event handlers can be bound with Handles clauses. A few private fields hold state shared across
' the partial class, each starting from a fixed initial value. The constructor builds the controls
' through InitializeComponent first and only then adjusts printing when running on Mono. Disposal
' frees the designer component container before handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class tanacsadas
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form's Dispose runs even if releasing the container
        ' throws, so window handles and child controls are still released.
        Try
            ' When disposing is False the call comes from the finalizer, where other managed
            ' objects may already be finalized, so the container is touched only on an explicit
            ' Dispose. The container is also Nothing when no non-visual components were registered
            ' with it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passes the same flag on, so the base Form makes the same split between managed and
            ' unmanaged cleanup.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents wraps each field in a property, so assigning a new control unhooks any Handles
    ''' handlers from the old instance and hooks them to the new one.
    ''' </summary>
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ProjektC As System.Windows.Forms.ComboBox
    Friend WithEvents MentesG As System.Windows.Forms.Button
    Friend WithEvents ProjekttorleseB As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents FoliakD As System.Windows.Forms.DataGridView
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents KivalasztottfoliakD As System.Windows.Forms.DataGridView
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ExportalasB As System.Windows.Forms.Button
    Friend WithEvents NyomtatasB As System.Windows.Forms.Button
    Friend WithEvents HozzaadG As System.Windows.Forms.Button
    Friend WithEvents TorlesG As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents UvegrendszerC As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents BiztonsagC As System.Windows.Forms.ComboBox
    Friend WithEvents EnergiavedelemC As System.Windows.Forms.ComboBox
    Friend WithEvents BelatasvedelemC As System.Windows.Forms.ComboBox
    Friend WithEvents MegjelenesC As System.Windows.Forms.ComboBox
    Friend WithEvents FenyszuresC As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents FaxT As System.Windows.Forms.TextBox
    Friend WithEvents TelefonT As System.Windows.Forms.TextBox
    Friend WithEvents EmailT As System.Windows.Forms.TextBox
    Friend WithEvents KapcsolatT As System.Windows.Forms.TextBox
    Friend WithEvents CegjegyzekT As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents AdoszamT As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents CimT As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents UgyfelmentesG As System.Windows.Forms.Button
    Friend WithEvents UgyfeltorlesG As System.Windows.Forms.Button
    Friend WithEvents UgyfelC As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents MegjegyzesT As System.Windows.Forms.TextBox
    Friend WithEvents ProjektceljaT As System.Windows.Forms.TextBox
    Friend WithEvents LeirasT As System.Windows.Forms.TextBox
    Friend WithEvents EpuletCimT As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents EpuletT As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents FaxL As System.Windows.Forms.Label
    Friend WithEvents TelefonL As System.Windows.Forms.Label
    Friend WithEvents EmailL As System.Windows.Forms.Label
    Friend WithEvents KapcsolatL As System.Windows.Forms.Label
    Friend WithEvents CégjegyzékL As System.Windows.Forms.Label
    Friend WithEvents AdoszamL As System.Windows.Forms.Label
    Friend WithEvents CimL As System.Windows.Forms.Label
    Friend WithEvents CegnevL As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents UgyfelidC As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents IdotartamC As System.Windows.Forms.ComboBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer5 As System.Windows.Forms.SplitContainer
    Friend WithEvents EnergiamennyisegD As System.Windows.Forms.DataGridView
    Friend WithEvents teruletoL As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer6 As System.Windows.Forms.SplitContainer
    Friend WithEvents FeluletT As System.Windows.Forms.TextBox
    Friend WithEvents DolesszogC As System.Windows.Forms.ComboBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents TajolasC As System.Windows.Forms.ComboBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents HozzaadEnergiaG As System.Windows.Forms.Button
    Friend WithEvents TorlesEnergiaG As System.Windows.Forms.Button
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents AramaraT As System.Windows.Forms.TextBox
    Friend WithEvents FelvettenergiaT As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents HutoenergiaT As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents besugarzotto As System.Windows.Forms.Label
    ''' <summary>
    ''' These print components start as Nothing like every WithEvents field here. The constructor's
    ''' Mono branch depends on pd already being assigned when it runs.
    ''' </summary>
    Friend WithEvents pdg As System.Windows.Forms.PrintDialog
    Friend WithEvents pd As System.Drawing.Printing.PrintDocument
    Friend WithEvents ProjektidC As System.Windows.Forms.ComboBox
    Friend WithEvents pre As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents besugarzottotel As System.Windows.Forms.Label

    ''' <summary>
    ''' Class-level Dim fields are Private and belong to each form instance. Their initializers run
    ''' before the constructor body, so these starting values are in place before
    ''' InitializeComponent raises any control events.
    ''' </summary>
    Dim frissites As Boolean = False
    Dim foliaszam As Integer = 0
    Dim feltolt As Boolean = True
    Dim oldalszam As Integer = 3
    Dim szerkeszteni As String = "nincs"
    ''' <summary>
    ''' Because this is a field initializer, every form instance gets a fresh ClassBeallitasok with
    ''' the PrivateFile configuration before InitializeComponent runs. An exception thrown here
    ''' stops the form from being created at all.
    ''' </summary>
    Dim beallitasok As New ClassBeallitasok(ClassBeallitasok.Config.PrivateFile)
    ''' <summary>
    ''' Has no initializer, so it holds Nothing until some code assigns it.
    ''' </summary>
    Dim sqlu As String

    ''' <summary>
    ''' InitializeComponent must come first, because it creates the designer controls and components
    ''' and the next line reads pd.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Type.GetType returns a type only when the Mono.Runtime class can be loaded, which is the
        ' common test for running under Mono. On Mono the print document gets a KepesNyomtatas
        ' print controller, and on other runtimes it keeps its default controller.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then pd.PrintController = New KepesNyomtatas()
    End Sub
End Class
