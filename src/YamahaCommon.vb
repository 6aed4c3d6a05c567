Public Class YamahaCommon

    ''' <summary>
    ''' File dialog filter for Yamaha style files, with every extension a Yamaha keyboard gives
    ''' its styles, and for all files.
    ''' </summary>
    Public Const validStyleExtensions As String = "Yamaha Style Files (*.sty;*.prs;*.bcs;*.sst;*.pst;*.pcs;*.fps)|*.sty;*.prs;*.bcs;*.sst;*.pst;*.pcs;*.fps|All Files (*.*)|*.*"

End Class
