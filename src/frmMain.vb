' Declares part of the main window form as a designer-generated partial class. It holds WithEvents
' references to thirty numbered time text boxes, a day box, a Biko box, a picture box and menu and
' toolbar items, plus private flags, an input-file string and a file-history array. Because the
' fields are WithEvents, any Handles clauses elsewhere in the class bind to whichever control is
' currently assigned to each field.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Windows


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The time boxes run from txtTime0 to txtTime29 with no gaps. Their scrambled declaration
    ''' order has no effect, since code reaches each field by name, not by position.
    ''' </summary>
    Friend WithEvents txtTime20 As TextBox
    Friend WithEvents txtTime15 As TextBox
    Friend WithEvents txtTime7 As TextBox
    Friend WithEvents txtTime26 As TextBox
    Friend WithEvents txtTime21 As TextBox
    Friend WithEvents txtTime28 As TextBox
    Friend WithEvents txtTime16 As TextBox
    Friend WithEvents txtTime23 As TextBox
    Friend WithEvents txtTime11 As TextBox
    Friend WithEvents txtTime18 As TextBox
    Friend WithEvents txtTime3 As TextBox
    Friend WithEvents txtTime13 As TextBox
    Friend WithEvents txtTime29 As TextBox
    Friend WithEvents txtTime5 As TextBox
    Friend WithEvents txtTime24 As TextBox
    Friend WithEvents txtTime9 As TextBox
    Friend WithEvents txtTime19 As TextBox
    Friend WithEvents txtTime1 As TextBox
    Friend WithEvents txtTime14 As TextBox
    Friend WithEvents txtTime27 As TextBox
    Friend WithEvents txtTime6 As TextBox
    Friend WithEvents txtTime22 As TextBox
    Friend WithEvents txtTime10 As TextBox
    Friend WithEvents txtTime17 As TextBox
    Friend WithEvents txtTime2 As TextBox
    Friend WithEvents txtTime12 As TextBox
    Friend WithEvents txtTime4 As TextBox
    Friend WithEvents txtTime8 As TextBox
    Friend WithEvents txtTime0 As TextBox
    Friend WithEvents txtBiko0 As TextBox
    Friend WithEvents txtDay0 As TextBox
    Friend WithEvents pBox1 As PictureBox
    Friend WithEvents MenuItem使用時間ファイル出力 As ToolStripMenuItem
    Friend WithEvents MenuItem保存 As ToolStripMenuItem
    Friend WithEvents ToolStripButton保存 As ToolStripButton
    Friend WithEvents ToolStripSeparator12 As ToolStripSeparator
    Friend WithEvents MenuItem注意事項 As ToolStripMenuItem
    Friend WithEvents MenuItem名前を付けて保存 As ToolStripMenuItem
    Friend WithEvents MenuItemFileHistory10 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As ToolStripSeparator
    Friend WithEvents ToolStripButtonReadme As ToolStripButton

    ''' <summary>
    ''' These fields start at their defaults, False for both Boolean flags and Nothing for
    ''' strInputFile, so any read before assignment must allow for a Nothing string.
    ''' </summary>
    Private blnGraphStop As Boolean
    Private strInputFile As String
    Private blnUserEdit As Boolean
    ''' <summary>
    ''' Dim at class level makes this field Private. The file history uses slots 1 to 10.
    ''' </summary>
    Dim ArrFileHistory(10) As String

End Class
