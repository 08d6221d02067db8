' Declares the Main form's references to its controls, including buttons, check boxes, labels,
' group boxes, picture boxes, a timer, and menu and status strip items. Every field is WithEvents,
' so methods in Main's other partial parts can bind to their events with Handles clauses. The
' fields stay Nothing until some code assigns a control to them. The file has no logic of its own,
' so the order of the declarations does not matter at run time.
Imports IS_IO
Imports System.Threading
Imports System.Net.Sockets
Imports System.Speech
Imports System.Speech.Synthesis
Imports System.Media
Imports ZedGraph
Imports GEXT_PC
Imports FC.GEPluginCtrls
Imports FSUIPC
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Friend lets any code in the same assembly reach these fields, not just Main. Renaming or
    ''' removing one can therefore break callers outside this class as well as Handles clauses
    ''' inside it.
    ''' </summary>
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents btnSTARTTIMER As System.Windows.Forms.Button
    Friend WithEvents txtTIMER As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox43 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox42 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox41 As System.Windows.Forms.CheckBox
    Friend WithEvents Label180 As System.Windows.Forms.Label
    Friend WithEvents Button46 As System.Windows.Forms.Button
    Friend WithEvents Button47 As System.Windows.Forms.Button
    Friend WithEvents Button48 As System.Windows.Forms.Button
    Friend WithEvents Button51 As System.Windows.Forms.Button
    Friend WithEvents Button50 As System.Windows.Forms.Button
    Friend WithEvents Button52 As System.Windows.Forms.Button
    Friend WithEvents CheckBox38 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox44 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox46 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox45 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' TabPage6 and the group boxes are containers. A field only names an object, so whether a
    ''' control shows inside one depends on which Controls collection it is added to, not on where
    ''' its field is declared.
    ''' </summary>
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents pbHYD As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox48 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox47 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox49 As System.Windows.Forms.CheckBox
    Friend WithEvents pbFUEL As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonGeneralSU As System.Windows.Forms.Button
    Friend WithEvents gbxGENERALSU As System.Windows.Forms.GroupBox
    Friend WithEvents cbxtod As System.Windows.Forms.ComboBox
    Friend WithEvents Button54 As System.Windows.Forms.Button
    Friend WithEvents gbx5 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSEASON As System.Windows.Forms.TextBox
    Friend WithEvents gbxAP As System.Windows.Forms.GroupBox
    Friend WithEvents Button55 As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Button56 As System.Windows.Forms.Button
    Friend WithEvents gbx6 As System.Windows.Forms.GroupBox
    Friend WithEvents Button58 As System.Windows.Forms.Button
    Friend WithEvents Button57 As System.Windows.Forms.Button
    Friend WithEvents Button59 As System.Windows.Forms.Button
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label178 As System.Windows.Forms.Label
    Friend WithEvents Label177 As System.Windows.Forms.Label
    Friend WithEvents Label176 As System.Windows.Forms.Label
    Friend WithEvents Label168 As System.Windows.Forms.Label
    Friend WithEvents lblZFW As System.Windows.Forms.Label
    Friend WithEvents Label153 As System.Windows.Forms.Label
    Friend WithEvents Label154 As System.Windows.Forms.Label
    Friend WithEvents Label150 As System.Windows.Forms.Label
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents Label152 As System.Windows.Forms.Label
    ''' <summary>
    ''' These two fields are Private rather than Friend, so only code inside Main can read or
    ''' replace them. WithEvents still lets Main's handlers attach to their events.
    ''' </summary>
    Private WithEvents txtCG As System.Windows.Forms.TextBox
    Private WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label185 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handler can use these controls
    ''' directly. A slow handler, however, freezes the form while it runs.
    ''' </summary>
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PictureBox23 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Assigning a different item to a WithEvents field moves its Handles bindings from the old
    ''' item to the new one.
    ''' </summary>
    Friend WithEvents LoadSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator

End Class
