' Declares the control fields and a few private state fields of the fIns window, a Windows Forms
' form whose class is split across partial files. Most fields are grid text-box columns, labels,
' buttons, check boxes, a radio button, a list box, a progress bar and two timers. Each control
' field is declared Friend WithEvents, so handlers elsewhere in the class can attach to it with
' Handles clauses, and other code in the same assembly can reach it. The last fields hold helper
' objects and simple values that the form's methods share.
Imports IXVOVEX.ClaUtili
Imports ClaAusili

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class fIns
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared without New, so this container is Nothing until some code assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Each numbered column here and in the M1 to M24 run below is a separate field with no array
    ''' joining them, so code that handles them by number must go through the grid's Columns
    ''' collection or name each field.
    ''' </summary>
    Friend WithEvents MM_19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MM_20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MM_21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MM_22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MM_23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MM_24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodiceFarmacoC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescrizioneC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qta_C As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nAssistiti As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tot_RigoC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txt_CF As System.Windows.Forms.TextBox
    Friend WithEvents Label_Conf As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    ''' <summary>
    ''' Assigning a different column object to a WithEvents field detaches any Handles-bound
    ''' handlers from the old object and attaches them to the new one.
    ''' </summary>
    Friend WithEvents QtaAnnua_INS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents M1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents M2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents M3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents M4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents M5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents M6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents M7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents M8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents M9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents M10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents M11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents M12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents M13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents M14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents M15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents M16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents M17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents M18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents M19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents M20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents M21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents M22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents M23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents M24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodFarQta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodiceFAR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label_Pos As System.Windows.Forms.Label
    Friend WithEvents Butt_Menu As System.Windows.Forms.Button
    Friend WithEvents Butt_Lettere As System.Windows.Forms.Button
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Panel_Menu As System.Windows.Forms.Panel
    Friend WithEvents Butt_Statistica As System.Windows.Forms.Button
    Friend WithEvents Butt_Mov As System.Windows.Forms.Button
    Friend WithEvents Butt_Comune As System.Windows.Forms.Button
    Friend WithEvents Label_FATER_SESAT As System.Windows.Forms.Label
    Friend WithEvents R_Cateteri_Stomie As System.Windows.Forms.RadioButton
    Friend WithEvents LabelCateteriStomie As System.Windows.Forms.Label
    Friend WithEvents Butt_Lista_Scadenze As System.Windows.Forms.Button
    ''' <summary>
    ''' Timer1 and Timer2 are Windows Forms timers, whose Tick events are raised on the UI thread,
    ''' so their handlers can touch these controls directly, but the form does not respond while a
    ''' handler runs.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label_Ora As System.Windows.Forms.Label
    Friend WithEvents Ch_Blocco_n_FS As System.Windows.Forms.CheckBox
    Friend WithEvents Label_Indir_Comune As System.Windows.Forms.Label
    Friend WithEvents Label_Residente_Comune As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Ch_Blocco_nAutorizzazione As System.Windows.Forms.CheckBox
    Friend WithEvents Label_Mov_Esiste As System.Windows.Forms.Label
    Friend WithEvents Label_Mov_Esiste_2 As System.Windows.Forms.Label
    Friend WithEvents List_Mov_Scomparso As System.Windows.Forms.ListBox
    Friend WithEvents Prog_Cons_x_Farmaco As System.Windows.Forms.ProgressBar
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label

    ''' <summary>
    ''' Dim at class level makes these Private fields. USR has no New, so it is Nothing until the
    ''' form's code assigns it, and any member access before that throws a NullReferenceException.
    ''' </summary>
    Dim USR As IXVOVEX.ClaUtili.cUser
    ''' <summary>
    ''' ClaU and claIO are created by their field initializers as part of constructing each fIns
    ''' instance, so every open form has its own pair rather than a shared one.
    ''' </summary>
    Dim ClaU As New IXVOVEX.ClaUtili
    Dim claIO As New IXVOVEX.cIO
    ''' <summary>
    ''' Ora starts as Nothing and Una_Volta as False, the default values of their types. Both keep
    ''' whatever is assigned to them for the life of the form instance.
    ''' </summary>
    Dim Ora As String, Una_Volta As Boolean

End Class
