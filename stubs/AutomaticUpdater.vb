' Stand-in for the AutomaticUpdater control of wyDay.Controls, whose update server cannot be had
' here. It holds the values the login window gives it and checks for nothing.
Namespace Global.wyDay.Controls
    Public Class AutomaticUpdater
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Public Property ContainerForm As Form
        Public Property DaysBetweenChecks As Integer
        Public Property GUID As String
        Public Property WaitBeforeCheckSecs As Integer
        Public Property wyUpdateCommandline As String

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
