Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Media

Partial Public Class GameScreen
    Inherits System.Windows.Forms.Form

#Region "Initial Screen"
#End Region
#Region "Dice layout and initial setup"

#End Region
#Region "option selectors"

#End Region
#Region "crease trackers"

#End Region
End Class
