Imports Microsoft.VisualBasic.Compatibility.Data
Imports System.Data.SqlClient
Imports caSharp
Imports caBasic
Imports System.Drawing.Image
Imports System.IO.Compression
Imports Microsoft.VisualBasic.CallType
Partial Public Class mClientes
    Inherits System.Windows.Forms.Form


End Class
