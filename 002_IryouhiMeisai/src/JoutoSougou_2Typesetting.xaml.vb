Partial Public Class JoutoSougou_2Typesetting
End Class
