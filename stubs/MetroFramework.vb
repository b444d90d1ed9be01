' STAND-IN for the MetroFramework UI library (not served by any registry here): plain Windows
' Forms classes with the members this project calls.

Namespace MetroFramework.Forms

    Public Class MetroForm
        Inherits Form
    End Class

End Namespace

Namespace MetroFramework.Controls

    Public Class MetroComboBox
        Inherits ComboBox

        Public Property UseSelectable As Boolean
    End Class

End Namespace

Namespace MetroFramework

    Public NotInheritable Class MetroMessageBox

        Private Sub New()
        End Sub

        Public Shared Function Show(ByVal owner As IWin32Window, ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(owner, text, caption, buttons, icon)
        End Function

    End Class

End Namespace
