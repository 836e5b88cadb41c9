''' <summary>
''' A WPF Border, styled by type in JoutoSougou_2Typesetting.xaml (local:PaddedBorder).
''' </summary>
Public Class PaddedBorder
    Inherits System.Windows.Controls.Border
End Class
