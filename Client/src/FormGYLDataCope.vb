Option Strict Off
Option Explicit On
Imports System.Windows.Forms

Partial Public Class FormGYLDataCope
    Inherits FormDataEdit
#Region " Windows 窗体设计器生成的代码 "

#End Region

End Class
