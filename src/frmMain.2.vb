Option Strict Off
Option Explicit On
Imports System.Windows.Forms
Imports System.IO.Ports

Partial Public Class frmMain
  Inherits System.Windows.Forms.Form
End Class
