Imports System.Reflection.Emit
Imports System.Xml.Serialization

Imports System.Data.SQLite

Imports System.Media
Imports System.Resources


Partial Public Class MainFrm


    Inherits System.Windows.Forms.Form
End Class
