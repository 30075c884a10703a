' Stand-in for the CheckBoxComboBox control (PresentationControls), which cannot be had here.
Namespace PresentationControls

    ''' <summary>The programs call none of its own members, so it is a plain ComboBox.</summary>
    Public Class CheckBoxComboBox
        Inherits ComboBox
    End Class

End Namespace
