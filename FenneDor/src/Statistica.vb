' Declares the controls of a Windows Forms statistics window and the cleanup that releases them.
' Most fields are labels grouped by a shared name stem and a suffix: two-digit numbers, or
' Scomparsi and uff. Two date pickers, a few buttons, a radio button, a tooltip and a progress bar
' are declared alongside them. Every control field is Nothing until the constructor runs
' InitializeComponent. One OleDbCommand is kept as form state for database work elsewhere in the
' class.
Imports IXVOVEX
Imports OleDb


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Statistica
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets a handler anywhere in this partial class attach to a control with a Handles
    ''' clause. Friend lets other code in the assembly set the label text directly.
    ''' </summary>
    Friend WithEvents LabelIRCDializzati_11 As System.Windows.Forms.Label
    Friend WithEvents LabelIRCNonDializzati_11 As System.Windows.Forms.Label
    Friend WithEvents LabelMaterialeMedicazione_11 As System.Windows.Forms.Label
    Friend WithEvents LabelDiabetici_11 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents LabelIncontinenti_10 As System.Windows.Forms.Label
    Friend WithEvents LabelMalattiaMetabolica_10 As System.Windows.Forms.Label
    Friend WithEvents LabelTalassemici_10 As System.Windows.Forms.Label
    Friend WithEvents LabelMorboCaliaco_10 As System.Windows.Forms.Label
    Friend WithEvents LabelIRCDializzati_10 As System.Windows.Forms.Label
    Friend WithEvents LabelIRCNonDializzati_10 As System.Windows.Forms.Label
    Friend WithEvents LabelMaterialeMedicazione_10 As System.Windows.Forms.Label
    Friend WithEvents LabelDiabetici_10 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents LabelIncontinenti_09 As System.Windows.Forms.Label
    Friend WithEvents LabelMalattiaMetabolica_09 As System.Windows.Forms.Label
    Friend WithEvents LabelTalassemici_09 As System.Windows.Forms.Label
    Friend WithEvents LabelMorboCaliaco_09 As System.Windows.Forms.Label
    Friend WithEvents LabelIRCDializzati_09 As System.Windows.Forms.Label
    Friend WithEvents LabelIRCNonDializzati_09 As System.Windows.Forms.Label
    Friend WithEvents LabelMaterialeMedicazione_09 As System.Windows.Forms.Label
    Friend WithEvents LabelDiabetici_09 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Butt_Calcola As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    ''' <summary>
    ''' dDataA and dDataDa are separate pickers, and nothing declared here ties one to the other.
    ''' Any rule that one date must not pass the other has to be enforced by the code that reads
    ''' them.
    ''' </summary>
    Friend WithEvents dDataA As System.Windows.Forms.DateTimePicker
    Friend WithEvents dDataDa As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label_Tot_Mov As System.Windows.Forms.Label
    Friend WithEvents Label_Tot_MovV As System.Windows.Forms.Label
    Friend WithEvents Label_Utenti_Deceduti As System.Windows.Forms.Label
    Friend WithEvents Label_Tot_Categorie As System.Windows.Forms.Label
    Friend WithEvents Label_Des_n_Categorie As System.Windows.Forms.Label
    Friend WithEvents LabelTotaleUtenti As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LabelCateteri_Stomie_12 As System.Windows.Forms.Label
    Friend WithEvents LabelCateteri_Stomie_11 As System.Windows.Forms.Label
    Friend WithEvents LabelCateteri_Stomie_10 As System.Windows.Forms.Label
    Friend WithEvents LabelCateteri_Stomie_09 As System.Windows.Forms.Label
    Friend WithEvents LabelCateteri_Stomie_08 As System.Windows.Forms.Label
    Friend WithEvents LabelCateteri_Stomie_07 As System.Windows.Forms.Label
    Friend WithEvents LabelCateteri_Stomie_06 As System.Windows.Forms.Label
    Friend WithEvents LabelCateteri_Stomie_05 As System.Windows.Forms.Label
    Friend WithEvents LabelCateteri_Stomie_04 As System.Windows.Forms.Label
    Friend WithEvents LabelCateteri_Stomie_03 As System.Windows.Forms.Label
    Friend WithEvents LabelCateteri_Stomie_02 As System.Windows.Forms.Label
    ''' <summary>
    ''' R_Cateteri_Stomie is the only RadioButton declared here. In Windows Forms, radio buttons
    ''' that share a container clear each other when one is checked.
    ''' </summary>
    Friend WithEvents R_Cateteri_Stomie As System.Windows.Forms.RadioButton
    Friend WithEvents LabelCateteri_Stomie_01 As System.Windows.Forms.Label
    Friend WithEvents Label_Cateteri_Scomparsi As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label_Incontinenti_Scomparsi As System.Windows.Forms.Label
    Friend WithEvents Label_Metabolica_Scomparsi As System.Windows.Forms.Label
    Friend WithEvents Label_Talassemici_Scomparsi As System.Windows.Forms.Label
    Friend WithEvents Label_Morbo_Scomparsi As System.Windows.Forms.Label
    Friend WithEvents Label_IRC_Dializ_Scomparsi As System.Windows.Forms.Label
    Friend WithEvents Label_IRC_NO_Scomparsi As System.Windows.Forms.Label
    Friend WithEvents Label_MeterialeMedicazione_Scomparsi As System.Windows.Forms.Label
    Friend WithEvents Label_Diabetici_Scomparsi As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button_Elenco_Scomparsi As System.Windows.Forms.Button
    Friend WithEvents Label_Ut_Rinnovo As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label_Cateteri_uff As System.Windows.Forms.Label
    Friend WithEvents Label_Incontinenti_uff As System.Windows.Forms.Label
    Friend WithEvents Label_Metabolica_uff As System.Windows.Forms.Label
    Friend WithEvents Label_Talassemici_uff As System.Windows.Forms.Label
    Friend WithEvents Label_Morbo_uff As System.Windows.Forms.Label
    Friend WithEvents Label_IRC_Dializ_uff As System.Windows.Forms.Label
    Friend WithEvents Label_IRC_NO_uff As System.Windows.Forms.Label
    Friend WithEvents Label_MeterialeMedicazione_uff As System.Windows.Forms.Label
    Friend WithEvents Label_Diabetici_uff As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ProgressBar throws ArgumentOutOfRangeException if its Value is set outside its Minimum to
    ''' Maximum range. Code that steps ProgBar1 must keep its count within that range.
    ''' </summary>
    Friend WithEvents ProgBar1 As System.Windows.Forms.ProgressBar

    ''' <summary>
    ''' The field initializer creates CMD before the constructor body runs, so it exists even before
    ''' InitializeComponent. It is not added to components, so the Dispose override below does not
    ''' release it.
    ''' </summary>
    Private CMD As OleDbCommand = New OleDbCommand()

    ''' <summary>
    ''' InitializeComponent must run first. Until it does, every WithEvents control field is
    ''' Nothing, and any access to one throws NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed cleanup happens only when disposing is True, meaning a call from Dispose rather
        ' than from the finalizer. components is Nothing when no designer component was
        ' registered, so the check avoids a null call.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not disposing is True. It lets Form release its window
        ' handle and its child controls.
        MyBase.Dispose(disposing)
    End Sub

End Class
