Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Security
Imports System.Text

Namespace LANDEZO.net
Partial Public Class Encoder
    Inherits System.Windows.Forms.Form
#Region "Windows 窗体设计器生成的代码 "
#End Region
End Class
End Namespace
