Option Strict On
Imports System.Threading
Imports System.IO.Ports
Imports System.ComponentModel
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class MainForm

    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region


End Class
