' Loads each line of ModList.ta from the System\Temp folder under the startup path into
' ListModification, and re-enables the BDUpdate form on close.
Imports System.IO

Public Class BDUpdateMod

    Private Sub BDUpdateMod_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If System.IO.File.Exists(Application.StartupPath & "\System\Temp\ModList.ta") Then
            Dim ModList() As String = System.IO.File.ReadAllLines(Application.StartupPath & "\System\Temp\ModList.ta")
            ' Index of the last line; an empty file gives -1, so the loop adds nothing.
            Dim CompteurModification As Integer = ModList.Count - 1
            Ligne = 0
            Do While Ligne <= CompteurModification
                ListModification.Items.Add(ModList(Ligne))
                Ligne = Ligne + 1
            Loop
        End If
    End Sub

    Private Sub BDUpdateMod_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        BDUpdate.Enabled = True
    End Sub
End Class
