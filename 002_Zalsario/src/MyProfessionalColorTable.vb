' Gives menu strips a fixed green-and-gray look by overriding selected colors of the base
' professional color table, with each property returning one constant color. A
' ToolStripProfessionalRenderer built with an instance reads these values while painting, and any
' color not overridden here falls back to the base table.
Imports System.Drawing
Imports System.Windows.Forms
Public Class MyProfessionalColorTable
    Inherits ProfessionalColorTable
    ''' <summary>
    ''' Together with MenuStripGradientEnd, the menu bar background blends from DarkGreen to
    ''' ForestGreen.
    ''' </summary>
    Public Overrides ReadOnly Property MenuStripGradientBegin() As System.Drawing.Color
        Get
            Return Color.DarkGreen
        End Get
    End Property

    Public Overrides ReadOnly Property MenuStripGradientEnd() As System.Drawing.Color
        Get
            Return Color.ForestGreen
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemBorder() As System.Drawing.Color
        Get
            Return Color.DimGray
        End Get
    End Property

    ''' <summary>
    ''' A pressed item fades from Green to DimGray, the same pair used for selected items.
    ''' </summary>
    Public Overrides ReadOnly Property MenuItemPressedGradientBegin() As System.Drawing.Color
        Get
            Return Color.Green
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemPressedGradientEnd() As System.Drawing.Color
        Get
            Return Color.DimGray
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemSelected() As System.Drawing.Color
        Get
            Return Color.DarkGreen
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemSelectedGradientBegin() As System.Drawing.Color
        Get
            Return Color.Green
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemSelectedGradientEnd() As System.Drawing.Color
        Get
            Return Color.DimGray
        End Get
    End Property

    ''' <summary>
    ''' Outlines drop-down menus, separate from MenuItemBorder.
    ''' </summary>
    Public Overrides ReadOnly Property MenuBorder() As System.Drawing.Color
        Get
            Return Color.Green
        End Get
    End Property
End Class
