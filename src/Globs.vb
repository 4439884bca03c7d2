''' <summary>
''' Values shared between the forms: the molecular weight and ratio of specific heats that
''' AddGasPop stores on Okay, and whether its last showing was cancelled.
''' </summary>
Module Globs
    Public MolecularWeight As Double
    Public KRatio As Double
    Public AddGasCanceled As Boolean
End Module
