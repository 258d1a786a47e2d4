' Declares fields that the frmRKnot form's other partial files share: one thread reference and one
' drawing rectangle.
Imports System.Drawing.Printing
Imports System.Math
Imports FonctionDiversC

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRKnot

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "Déclaration des variables"

    ''' <summary>
    ''' Shared, so every instance of the form uses this single thread reference.
    ''' </summary>
    Shared NouveauThread As System.Threading.Thread


#Region "Variables spécialisées pour l'exécution de l'algorithme"

#End Region

#Region "Variables spécialisées pour dessiner"
    ''' <summary>
    ''' Rectangle is a structure, so this field holds an empty rectangle until it is assigned.
    ''' </summary>
    Dim RectangleSource As Rectangle

#End Region

#End Region

End Class
