' Stand-in for Accord.Vision.Detection and its face cascade (not served here). The plain
' stand-in detector finds no face: ProcessFrame returns an empty array.

Namespace Accord.Vision.Detection.Cascades

    Public Class FaceHaarCascade
    End Class

End Namespace

Namespace Accord.Vision.Detection

    Public Enum ObjectDetectorSearchMode
        Average
    End Enum

    Public Enum ObjectDetectorScalingMode
        GreaterToSmaller
    End Enum

    Public Class HaarObjectDetector
        Public Sub New(cascade As Cascades.FaceHaarCascade)
        End Sub

        Public Property SearchMode As ObjectDetectorSearchMode
        Public Property ScalingFactor As Single
        Public Property ScalingMode As ObjectDetectorScalingMode
        Public Property UseParallelProcessing As Boolean
        Public Property Suppression As Integer

        Public Function ProcessFrame(image As Bitmap) As Rectangle()
            Return New Rectangle() {}
        End Function
    End Class

End Namespace
