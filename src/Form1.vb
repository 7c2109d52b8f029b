Imports System.Data.SqlClient
Imports System.Data.Common
Imports Microsoft.Win32
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Data.SQLite
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These fields are Public, so other forms in the program can read and change them; renaming
    ''' any of them means updating every caller as well.
    ''' </summary>
    Public w1 As Integer
    Public w2 As Integer
    Public w3 As Integer


    ' Variables
    Public xTac As Long

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

End Class
