' Keeps a chosen paint colour for a tool-strip split button and draws it as a stripe over the
' bottom four pixel rows of the button's image. Setting PaintColor and choosing a colour in the
' dialog both store the colour and repaint that stripe.
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Public Class カラーボタン
    Inherits System.Windows.Forms.ToolStripSplitButton

    Private components As System.ComponentModel.IContainer

    Private img As Bitmap

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub


    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        'コンポーネント
        Me.components = New System.ComponentModel.Container()
    End Sub

    ''' <summary>
    ''' The initial black is not painted onto the image until PaintColor is set.
    ''' </summary>
    Private _PaintColor As Color = Color.Black

    Public Property PaintColor As Color
        Get
            Return _PaintColor
        End Get
        Set(value As Color)
            _PaintColor = value
            UpdateIcon(value)
        End Set
    End Property

    Private Sub ColorList_DropDownOpening(sender As Object, e As EventArgs) Handles Me.DropDownOpening
        'カラーボタンを押した時の動作
        Dim d As New ColorDialog()
        d.Color = _PaintColor
        ' A cancelled dialog leaves the colour and the icon unchanged.
        If d.ShowDialog = Windows.Forms.DialogResult.OK Then
            _PaintColor = d.Color
            UpdateIcon(PaintColor)
            Me.Parent.Refresh()
        End If
    End Sub


    Private Sub UpdateIcon(PaintColor As Color)
        img = CType(Me.Image, Bitmap)
        ' A missing image, or one under 2 wide or 5 high, is left as is, but the colour is still
        ' stored.
        If img Is Nothing OrElse img.Width < 2 OrElse img.Height < 5 Then Exit Sub
        Dim x As Integer, y As Integer
        For x = 0 To img.Width - 1
            ' A 16-pixel-high image gets rows 12 to 15.
            For y = img.Height - 4 To img.Height - 1
                img.SetPixel(x, y, PaintColor)
            Next
        Next
        Me.Image = img
    End Sub
End Class
