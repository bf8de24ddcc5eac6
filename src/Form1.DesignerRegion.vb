Imports System.Xml.XPath
Imports System.Net.Sockets
Imports System.Net.IPAddress
Imports System.Drawing.Drawing2D
Imports System.Math
Imports System.Windows.Forms.Form
Imports System.Drawing
Imports System.Windows.Forms

Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer


#End Region
End Class
