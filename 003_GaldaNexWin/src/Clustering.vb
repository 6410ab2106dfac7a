''' <summary>
''' Holds two enumerations: linkage methods for merging clusters, and distance metrics, CHI-square
''' or Euclidean.
''' </summary>
Public Class Clustering

    Public Enum LinkageMethod
        Ward = 0
        Variance = 1
        Centroïd = 2
        Average = 3
        Nearest = 4
        Complete = 5
    End Enum

    Public Enum MetricMeasure
        CHISquare = 0
        Euclidean = 1
    End Enum

End Class
