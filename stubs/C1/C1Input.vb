' Stand-in for the ComponentOne input controls (C1.Win.C1Input). This is a small stand-in written
' from the program's own calls; it is not the vendor's code.
Imports System.ComponentModel

Namespace Global.C1.Win.C1Input

    Public Enum VisualStyle
        ExplorerBar
        Office2007Black
        Office2007Silver
    End Enum

    Public Enum FormatTypeEnum
        ShortDate
    End Enum

    Public Enum DropDownControlButtonFlags
        None
    End Enum

    ''' <summary>A plain push button (DialogResult, AcceptButton and CancelButton work as usual).</summary>
    Public Class C1Button
        Inherits Button

        Public Property VisualStyleBaseStyle As VisualStyle
    End Class

    ''' <summary>Look settings of the date editor's calendar; they are accepted and not used.</summary>
    Public Class DateEditCalendar
        Public Property DayNameLength As Integer
        Public Property DayNamesFont As Font
        Public Property Font As Font
        Public Property TitleFont As Font
        Public Property VisualStyleBaseStyle As VisualStyle
    End Class

    ''' <summary>
    ''' A date entry box in the current culture's short date format. Value is DBNull.Value while the box
    ''' is empty (or holds no valid date) and the typed Date otherwise; on leaving the box its text is
    ''' rewritten in the short date format, and text that is no date is cleared.
    ''' </summary>
    Public Class C1DateEdit
        Inherits TextBox
        Implements ISupportInitialize

        Public ReadOnly Property Calendar As New DateEditCalendar
        Public Property FormatType As FormatTypeEnum
        Public Property VisibleButtons As DropDownControlButtonFlags

        Public Property Value As Object
            Get
                If IsDate(Text) Then Return CDate(Text).Date
                Return DBNull.Value
            End Get
            Set(ByVal value As Object)
                If value Is Nothing OrElse value Is DBNull.Value Then
                    Text = ""
                Else
                    Text = CDate(value).ToShortDateString()
                End If
            End Set
        End Property

        Protected Overrides Sub OnValidated(ByVal e As EventArgs)
            Value = Value
            MyBase.OnValidated(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
