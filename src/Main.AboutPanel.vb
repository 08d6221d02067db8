' Declares the controls that the Main form uses on its About panel and several other tab pages,
' and wires the About panel's behavior into them. Two label clicks hand a link to the operating
' system shell, which opens it in whatever program is registered for that kind of link. A form
' timer drives an auto-scroll of the description box. On each tick it moves the box's caret
' forward one line and asks the box to bring the caret into view. The WithEvents declarations are
' what let the Handles clauses below attach to these controls.
Imports System.Math
Imports System.Threading
Imports System.Management
Imports FSUIPC
Imports FC
Imports Microsoft.Win32
Imports System.Drawing.Drawing2D
Imports Microsoft.VisualBasic.CompilerServices
Imports System.IO.Ports
Imports PdfSharp
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf
Imports ZedGraph


Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents PictureBox48 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox49 As System.Windows.Forms.PictureBox
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents LabelProductName As System.Windows.Forms.Label
    ''' <summary>
    ''' The caret position of this box holds the auto-scroll position between ticks, so clicking in
    ''' the box or changing its text moves the point where the next tick continues.
    ''' </summary>
    Friend WithEvents TextBoxDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label372 As System.Windows.Forms.Label
    Friend WithEvents Label373 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so the handler below can change the text
    ''' box directly without marshalling to another thread.
    ''' </summary>
    Friend WithEvents Timer13 As System.Windows.Forms.Timer
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents LabelCopyright As System.Windows.Forms.Label
    Friend WithEvents LabelVersion As System.Windows.Forms.Label
    Friend WithEvents TabControl16 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage14 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage16 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage33 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage57 As System.Windows.Forms.TabPage
    Friend WithEvents TabControl8 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage24 As System.Windows.Forms.TabPage
    Friend WithEvents Label375 As System.Windows.Forms.Label
    Friend WithEvents Label374 As System.Windows.Forms.Label
    Friend WithEvents TextBox105 As System.Windows.Forms.TextBox
    Friend WithEvents TrackBar6 As System.Windows.Forms.TrackBar
    Friend WithEvents RadioButton23 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton22 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton21 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label376 As System.Windows.Forms.Label
    Friend WithEvents PictureBox51 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox50 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage25 As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox59 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox60 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox61 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox62 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox57 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox58 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox55 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox56 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox53 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox54 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox52 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox133 As System.Windows.Forms.CheckBox
    Friend WithEvents Label377 As System.Windows.Forms.Label
    Friend WithEvents TrackBar7 As System.Windows.Forms.TrackBar
    Friend WithEvents Label378 As System.Windows.Forms.Label
    Friend WithEvents Label379 As System.Windows.Forms.Label
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox106 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents Button183 As System.Windows.Forms.Button
    Friend WithEvents Button184 As System.Windows.Forms.Button
    Friend WithEvents TextBox108 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox107 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox109 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox45 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox44 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox41 As System.Windows.Forms.GroupBox
    Friend WithEvents Label381 As System.Windows.Forms.Label
    Friend WithEvents TextBox111 As System.Windows.Forms.TextBox
    Friend WithEvents Label380 As System.Windows.Forms.Label
    Friend WithEvents TextBox110 As System.Windows.Forms.TextBox
    Friend WithEvents Button185 As System.Windows.Forms.Button
    Friend WithEvents RadioButton25 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton24 As System.Windows.Forms.RadioButton
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown

    ' The About page's links: the web page (as its menu item) and the support address.
    Private Sub Label372_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label372.Click
        ' Process.Start with a web address relies on shell execution, which the .NET Framework
        ' uses by default, so the page opens in the registered default browser.
        System.Diagnostics.Process.Start("http://www.instructorstation.example/")
    End Sub
    Private Sub Label373_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label373.Click
        ' A mailto link is likewise passed to the shell, which opens a new message in the
        ' registered mail program.
        System.Diagnostics.Process.Start("mailto:support@instructorstation.example")
    End Sub
    ' Scrolls the About text a line per tick, back to the top after the last line.
    Private Sub Timer13_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer13.Tick
        ' Finds the next line feed at or after the caret and puts the caret just past it. With
        ' text "ab", line feed, "cd" and the caret at 0, IndexOf returns 2, so the caret moves to
        ' 3, the start of "cd". On the next tick no line feed remains, IndexOf returns -1 and the
        ' caret becomes 0. Empty text also gives -1, so the caret stays at 0. Lines ended by
        ' carriage return plus line feed still match, because only the line feed is searched for.
        TextBoxDescription.SelectionStart = TextBoxDescription.Text.IndexOf(vbLf, TextBoxDescription.SelectionStart) + 1
        ' Setting SelectionStart alone does not scroll the box. This call brings the caret's line
        ' into view, which is what makes the text appear to scroll.
        TextBoxDescription.ScrollToCaret()
    End Sub
End Class
