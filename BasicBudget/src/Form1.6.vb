Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic
Imports System
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports DataAccessLayer

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

End Class
