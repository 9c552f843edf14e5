' Stand-in for the ComponentOne docking tab controls (C1.Win.C1Command). This is a small stand-in
' written from the program's own calls; it is not the vendor's code.
Imports System.ComponentModel

Namespace Global.C1.Win.C1Command

    Public Enum TabStyleEnum
        Office2007
    End Enum

    Public Enum VisualStyle
        Office2007Black
        Office2007Silver
    End Enum

    ''' <summary>Tabs the user switches between; the pages are C1DockingTabPage controls.</summary>
    Public Class C1DockingTab
        Inherits TabControl
        Implements ISupportInitialize

        Public Property TabsSpacing As Integer
        Public Property TabStyle As TabStyleEnum
        Public Property VisualStyleBase As VisualStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class C1DockingTabPage
        Inherits TabPage
    End Class

End Namespace
