' Stand-in for ComponentOne's C1TextBox (C1.Win.C1Input), which no registry here serves: a WinForms
' TextBox with only the members TelvaDex's forms call. Value and Text hold the same entry.
Imports System.ComponentModel

Namespace C1.Win.C1Input

    Public Enum FormatTypeEnum
        DefaultFormat = 0
    End Enum

    <Flags()> Public Enum FormatInfoInheritFlags
        None = 0
    End Enum

    Public Class FormatInfo
        Public Property FormatType As FormatTypeEnum
        Public Property Inherit As FormatInfoInheritFlags
        Public Property NullText As String = ""
    End Class

    Public Class C1TextBox
        Inherits TextBox
        Implements ISupportInitialize

        Public Property AcceptsEscape As Boolean = True
        Public Property CustomFormat As String = ""
        Public Property NullText As String = ""
        Public ReadOnly Property DisplayFormat As New FormatInfo

        Public Property Value As Object
            Get
                Return Text
            End Get
            Set(ByVal value As Object)
                Text = If(value Is Nothing, "", value.ToString())
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
