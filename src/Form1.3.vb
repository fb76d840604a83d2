Option Explicit On
Imports System.Windows.Forms
Imports System.Drawing.Printing
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

End Class
