Imports AudioSoundRecorder.Soundcard
Imports System.Security.Permissions
Imports System.IO.Path
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports AudioSoundRecorder

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' IntPtr fields start as IntPtr.Zero, the null handle, until a window handle is stored in
    ''' them.
    ''' </summary>
    Dim m_hWndVuMeterLeft As IntPtr
    ''' <summary>
    ''' The right-channel handle pairs with the left one, so code that reads or updates a VU meter
    ''' uses the field for that channel.
    ''' </summary>
    Dim m_hWndVuMeterRight As IntPtr

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The DesignerGenerated attribute marks this class as kept by the Windows Forms designer.
    ''' WithEvents lets handlers in this class attach through Handles clauses. Assigning a new
    ''' object to such a field detaches those handlers from the old object and attaches them to the
    ''' new one.
    ''' </summary>
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    ''' <summary>
    ''' A MenuStrip shows only the ToolStripMenuItem objects added to its Items collection or to a
    ''' parent item's DropDownItems, so each menu item field below is visible only once it is placed
    ''' in that tree.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' One ToolTip component serves many controls, and SetToolTip stores a separate text for each
    ''' control it is given.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InstellingenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BewerkenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GebruikVoorCarmenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A DataGridViewTextBoxColumn shows each cell value as text, and when its DataPropertyName is
    ''' set it reads that value from the matching property or column of the row's bound item.
    ''' </summary>
    Friend WithEvents NaamDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Opt2DirectoryDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Opt2VastNaamGedeelteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Opt2FormatGedeelteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LicentieToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The typed DataSet, its BindingSource and the tblItems table adapter work as a group: the
    ''' table adapter fills or updates tables of the DataSet, and the BindingSource passes the
    ''' current row and list changes to controls bound to it.
    ''' </summary>
    Friend WithEvents ItemPlannerServerDataSet As ItemPlannerServerDataSet
    ''' <summary>
    ''' A BindingSource keeps a current position in its list, and bound controls follow that
    ''' position.
    ''' </summary>
    Friend WithEvents TblItemsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblItemsTableAdapter As Programma_Recorder.ItemPlannerServerDataSetTableAdapters.tblItemsTableAdapter
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PaswoordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ErrorLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HistoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A SplitContainer holds two panels divided by a movable splitter, so controls are placed in
    ''' Panel1 or Panel2 rather than directly on the form.
    ''' </summary>
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents lbl_uur As System.Windows.Forms.Label
    ''' <summary>
    ''' A ComboBox's SelectedIndex is -1 when no item is selected, so code that reads the chosen
    ''' hour has to handle an empty selection.
    ''' </summary>
    Friend WithEvents cmb_uur As System.Windows.Forms.ComboBox
    Friend WithEvents DG_Items As System.Windows.Forms.DataGridView
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_UitzendDatum As System.Windows.Forms.Label
    ''' <summary>
    ''' A DateTimePicker keeps its Value between MinDate and MaxDate, and setting it outside that
    ''' range throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents DTP_Uitzenddatum As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A CheckBox's Checked property is True or False when ThreeState is off, and CheckedChanged is
    ''' raised only when that value changes.
    ''' </summary>
    Friend WithEvents chk_Autostart As System.Windows.Forms.CheckBox
    Friend WithEvents But_Exit As System.Windows.Forms.Button
    Friend WithEvents But_Pauze As System.Windows.Forms.Button
    Friend WithEvents but_MinMax As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lbl_ProgrammaNaam2 As System.Windows.Forms.Label
    Friend WithEvents lbl_ProgrammaNaam As System.Windows.Forms.Label
    Friend WithEvents But_Stop As System.Windows.Forms.Button
    Friend WithEvents but_Record As System.Windows.Forms.Button
    Friend WithEvents Lbl_evaluatie2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Evaluatie As System.Windows.Forms.Label
    ''' <summary>
    ''' A TabControl shows one TabPage at a time, and the controls on the other pages stay created
    ''' while they are hidden.
    ''' </summary>
    Friend WithEvents TabSettings As System.Windows.Forms.TabControl
    Friend WithEvents TP_Parameters As System.Windows.Forms.TabPage
    Friend WithEvents lbl_AudioSettings As System.Windows.Forms.Label
    Friend WithEvents lbl_StilteDetectie As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lbl_SilenceLenght As System.Windows.Forms.Label
    Friend WithEvents lbl_Threshold As System.Windows.Forms.Label
    ''' <summary>
    ''' A NumericUpDown keeps its Decimal Value between Minimum and Maximum. Setting it outside that
    ''' range throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents UDThreshold As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Both NumericUpDown fields hold a Decimal Value, so code that needs the silence length as an
    ''' integer or Double must convert it and choose how to round it.
    ''' </summary>
    Friend WithEvents UDSilenceLength As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    ''' <summary>
    ''' The bitrate ComboBox returns its choice as an item object or a string, so code that needs a
    ''' number must parse it and handle a missing selection.
    ''' </summary>
    Friend WithEvents cmb_Bitrate As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
