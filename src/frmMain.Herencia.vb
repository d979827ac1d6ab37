Imports System.Data.SqlClient
Imports System.IO.Ports
Imports System.Security.Permissions
Imports System.Drawing.Drawing2D
Imports System.Threading
Imports Syncfusion
Imports Syncfusion.Windows.Forms
Imports Syncfusion.Windows.Forms.Tools
Imports Syncfusion.WinForms.ListView
Imports FontAwesome.Sharp

Partial Public Class frmMain

    Inherits System.Windows.Forms.Form

End Class
