Partial Class JoutoShotokuTemplate
    Inherits GrapeCity.Win.MultiRow.Template

End Class
