Partial Public Class JoutoSougouTypesetting
End Class
