Imports System.ComponentModel
Imports SSCommon
Imports System.Drawing.Drawing2D
Imports System.Data.SqlClient
Imports TordeVio
Partial Public Class Main

    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "
#End Region


End Class
