' Declares part of the Main window's controls as WithEvents fields: buttons, labels, picture
' boxes, menu items, a two-page tab control and text boxes for flight readouts such as bank,
' pitch, engine N1 and N2, vertical speed and AGL. WithEvents lets any part of the partial class
' Main attach handlers to these fields with Handles clauses.
Imports System.IO.Ports
Imports System
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Math
Imports FSUIPC
Imports Microsoft.Win32
Imports Microsoft.VisualBasic
Imports PdfSharp
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf
Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Each field is Nothing until a control instance is assigned to it, and Handles-bound event
    ''' handlers follow the field to whatever instance it holds.
    ''' </summary>
    Friend WithEvents Button100 As System.Windows.Forms.Button
    Friend WithEvents Button101 As System.Windows.Forms.Button
    Friend WithEvents Button103 As System.Windows.Forms.Button
    Friend WithEvents PictureBox33 As System.Windows.Forms.PictureBox
    Friend WithEvents Button105 As System.Windows.Forms.Button
    Friend WithEvents Button104 As System.Windows.Forms.Button
    Friend WithEvents Label196 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Button106 As System.Windows.Forms.Button
    Friend WithEvents Button108 As System.Windows.Forms.Button
    Friend WithEvents Button107 As System.Windows.Forms.Button
    Friend WithEvents SlewLabel As System.Windows.Forms.Label
    Friend WithEvents Button109 As System.Windows.Forms.Button
    Friend WithEvents Button110 As System.Windows.Forms.Button
    Friend WithEvents Button111 As System.Windows.Forms.Button
    ''' <summary>
    ''' Button112 is Private while most of its neighbours are Friend, so only code inside Main can
    ''' reach it.
    ''' </summary>
    Private WithEvents Button112 As System.Windows.Forms.Button
    Friend WithEvents Button116 As System.Windows.Forms.Button
    Friend WithEvents PictureBox31 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents Button117 As System.Windows.Forms.Button
    Friend WithEvents PictureBox34 As System.Windows.Forms.PictureBox

    Friend WithEvents GoogleEarthToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchaseLicenseToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NavigationDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label200 As System.Windows.Forms.Label
    Friend WithEvents Label201 As System.Windows.Forms.Label
    ''' <summary>
    ''' TabPage8 and TabPage9 are declared next to this control.
    ''' </summary>
    Friend WithEvents TabControl4 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' This box and txtFFStll and txtClnStll are Private, so code outside Main cannot read or set
    ''' them directly.
    ''' </summary>
    Private WithEvents txtgforce As System.Windows.Forms.TextBox

    Private WithEvents Label202 As System.Windows.Forms.Label

    Private WithEvents Label204 As System.Windows.Forms.Label

    Private WithEvents txtFFStll As System.Windows.Forms.TextBox

    Private WithEvents Label203 As System.Windows.Forms.Label

    Private WithEvents txtClnStll As System.Windows.Forms.TextBox
    Friend WithEvents Label205 As System.Windows.Forms.Label
    ''' <summary>
    ''' These readout boxes are Public, so any code holding a Main instance can read or set them;
    ''' renaming them or narrowing their access breaks such callers at compile time.
    ''' </summary>
    Public WithEvents txtBANK As System.Windows.Forms.TextBox
    Public WithEvents txtPITCH As System.Windows.Forms.TextBox
    Public WithEvents txtENG2N1 As System.Windows.Forms.TextBox
    Public WithEvents txtENG1N1 As System.Windows.Forms.TextBox
    Public WithEvents txtENG1N2 As System.Windows.Forms.TextBox
    Public WithEvents txtENG2N2 As System.Windows.Forms.TextBox
    Public WithEvents txtVS As System.Windows.Forms.TextBox
    Public WithEvents txtAGL As System.Windows.Forms.TextBox
    Friend WithEvents Button121 As System.Windows.Forms.Button
    Public WithEvents txtUTCDateTime As System.Windows.Forms.TextBox
    Friend WithEvents Button120 As System.Windows.Forms.Button
    ''' <summary>
    ''' lblAST is Private, unlike the Public readout boxes above it.
    ''' </summary>
    Private WithEvents lblAST As System.Windows.Forms.Label
#End Region

End Class
