Partial Public Class frmProperty
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fields declared WithEvents can be named in Handles clauses, so renaming or removing one
    ''' breaks, at compile time, every handler that names it. Assigning a different control to one
    ''' of these fields moves those handlers to the new control and detaches them from the old one.
    ''' Friend access lets any code in this assembly read or change these controls directly.
    ''' </summary>
    Friend WithEvents SettingsGroup1 As System.Windows.Forms.GroupBox
    Friend WithEvents OptionCheck1 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheck2 As System.Windows.Forms.CheckBox
    Friend WithEvents SettingsGroup2 As System.Windows.Forms.GroupBox
    Friend WithEvents OptionCheck3 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheck4 As System.Windows.Forms.CheckBox
    Friend WithEvents SettingsGroup3 As System.Windows.Forms.GroupBox
    Friend WithEvents OptionCheck5 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheck6 As System.Windows.Forms.CheckBox
    Friend WithEvents SettingsGroup4 As System.Windows.Forms.GroupBox
    Friend WithEvents OptionCheck7 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheck8 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheck9 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheck10 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheck11 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheck12 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheck13 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheck14 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheck15 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheck16 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheck17 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheck18 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheck19 As System.Windows.Forms.CheckBox
    Friend WithEvents ContentPanel1 As System.Windows.Forms.Panel
    Friend WithEvents SettingsGroup5 As System.Windows.Forms.GroupBox
    Friend WithEvents OptionCheck20 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheck21 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheck22 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheck23 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheck24 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheck25 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheck26 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheck27 As System.Windows.Forms.CheckBox
    Friend WithEvents SettingsGroup6 As System.Windows.Forms.GroupBox
    Friend WithEvents OptionCheck28 As System.Windows.Forms.CheckBox
    Friend WithEvents ActionButton1 As System.Windows.Forms.Button
    Friend WithEvents ActionButton2 As System.Windows.Forms.Button
    Friend WithEvents ActionButton3 As System.Windows.Forms.Button
    Friend WithEvents ActionButton4 As System.Windows.Forms.Button
    Friend WithEvents ActionButton5 As System.Windows.Forms.Button
    Friend WithEvents ActionButton6 As System.Windows.Forms.Button
    Friend WithEvents ItemListView As System.Windows.Forms.ListView
    Friend WithEvents ItemColumnHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents InputTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CaptionLabel1 As System.Windows.Forms.Label
    Friend WithEvents SettingsGroup7 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal kept within Minimum and Maximum, and setting it outside
    ''' that range throws ArgumentOutOfRangeException, so an integer setting needs a conversion and
    ''' a range check before it is assigned.
    ''' </summary>
    Friend WithEvents ValueNumeric1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents OptionCheck29 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheck30 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheck31 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheck32 As System.Windows.Forms.CheckBox
    Friend WithEvents CaptionLabel2 As System.Windows.Forms.Label
    Friend WithEvents OptionCheck33 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Value here is also a Decimal held between this control's own Minimum and Maximum, and that
    ''' range is set separately from ValueNumeric1's.
    ''' </summary>
    Friend WithEvents ValueNumeric2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents OptionCheck34 As System.Windows.Forms.CheckBox
    Friend WithEvents ContentPanel2 As System.Windows.Forms.Panel
    Friend WithEvents OptionCheck35 As System.Windows.Forms.CheckBox
    Friend WithEvents SettingsGroup8 As System.Windows.Forms.GroupBox
    Friend WithEvents OptionCheck36 As System.Windows.Forms.CheckBox
    Friend WithEvents OptionCheck37 As System.Windows.Forms.CheckBox
End Class
