' Declares part of a Windows Forms form class, holding only a private field for a component
' container.
Option Strict Off
Option Explicit On
Imports System.IO.Ports
Imports Microsoft.Win32
Imports System.Security.AccessControl


<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmWatch820
    Inherits System.Windows.Forms.Form
#Region " Windows Form 設計工具產生的程式碼 "

    ''' <summary>
    ''' Nothing in this part assigns this field, so it stays Nothing unless other code sets it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

#End Region

End Class
