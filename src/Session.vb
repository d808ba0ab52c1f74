''' <summary>
''' Null holder: the compendium a SolutionResolver starts with, and falls back to when it is
''' unloaded. Nothing until assigned.
''' </summary>
Friend NotInheritable Class Session
    Friend Shared CompendiumContext As IconContext
End Class
