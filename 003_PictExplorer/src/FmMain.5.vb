Option Strict Off

Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports Microsoft.Win32

Partial Public Class FmMain
    Inherits System.Windows.Forms.Form


End Class
