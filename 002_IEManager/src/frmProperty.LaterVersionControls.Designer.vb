Partial Class frmProperty
    Inherits System.Windows.Forms.Form

    Friend WithEvents IE11RemoveInternetOptionsComboBox As PresentationControls.CheckBoxComboBox
    Friend WithEvents IE11RemoveInternetOptionsCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents IE9MaxConnectionsPerServerUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents IE9MaxConnectionsPerServerCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents IE10MaxConnectionsPerServerUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents IE10MaxConnectionsPerServerCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents IE11MaxConnectionsPerServerUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents IE11MaxConnectionsPerServerCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ContextBalloonTip As DevComponents.DotNetBar.BalloonTip
End Class
