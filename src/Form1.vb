' Declares the designer-generated part of a Windows Forms form, holding a components container.
Imports System.IO.Ports
Imports System.Text

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

End Class
