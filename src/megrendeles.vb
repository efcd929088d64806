' Declares the controls and state fields of a Windows Forms form. Its constructor builds the
' controls and, only when running under Mono, gives pd a KepesNyomtatas print controller. The
' controls form groups: amounts, place and date fields, three numbered installment rows (each a
' text box paired with a date picker), and combo boxes for options. The form's own fields hold
' flags, an order id, a page count, a settings object and an SQL string.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class megrendeles
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
        ' Type.GetType("Mono.Runtime") finds a type only under the Mono runtime. On .NET Framework
        ' it returns Nothing, so pd keeps the print controller it already has.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then pd.PrintController = New KepesNyomtatas()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure MyBase.Dispose runs even if disposing the component
        ' container throws.
        Try
            ' Components are released only on an explicit Dispose call (disposing True), not
            ' during finalization, and only when the container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BruttoT As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents AfaT As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents HelyszinT As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents DatumD As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents SzavatosságT As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents AtvetelC As System.Windows.Forms.ComboBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents VallalkozoT As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents MegrendeloT As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    ''' <summary>
    ''' Installment rows pair by their number: Reszlet1T goes with Reszlet1D, and the same holds for
    ''' 2 and 3.
    ''' </summary>
    Friend WithEvents Reszlet3D As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Reszlet2D As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Reszlet1D As System.Windows.Forms.DateTimePicker
    Friend WithEvents Reszlet3T As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Reszlet2T As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Reszlet1T As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents HivatkozasC As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents FoliaC As System.Windows.Forms.ComboBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents ModC As System.Windows.Forms.ComboBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents KezdesD As System.Windows.Forms.DateTimePicker

    Dim frissites As Boolean = False
    Dim megrendelesid As Integer
    Dim feltolt As Boolean = True
    Dim letolt As Boolean = True
    ''' <summary>
    ''' Starts at 3, and no code here changes it.
    ''' </summary>
    Dim oldalszam As Integer = 3
    ''' <summary>
    ''' Field initializers run before the constructor body, so the settings are loaded from the
    ''' private config before InitializeComponent.
    ''' </summary>
    Dim beallitasok As New ClassBeallitasok(ClassBeallitasok.Config.PrivateFile)
    Dim sqlu As String

End Class
