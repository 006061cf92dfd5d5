''' <summary>
''' The wizard's own control types, as the designer names them: plain Windows Forms controls.
''' </summary>
Public Class DratefenTabControl
    Inherits TabControl
End Class

Public Class DratefenTabPage
    Inherits TabPage
End Class

Public Class DratefenGroupBox
    Inherits GroupBox
End Class

Public Class DratefenTrackBar
    Inherits TrackBar
End Class
