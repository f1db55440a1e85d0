' Declares a three-value mode enum and an interface for an embedded-audio implementation: a
' maximum output count, conversions both ways between output parameters and indices, and lists of
' string-integer pairs.
Imports BRIVIRIOFlux.FluxManagement
Public Enum DemoSetMode
    Product
    InputBoard
    OutputBoard
End Enum

Public Interface IEmbeddedAudio
    ReadOnly Property OutputCountMax As Integer

    Function ConvertOutputParameterToIndex(ByVal outputParameter As Integer) As Integer
    Function ConvertIndexToOutputParameter(ByVal index As Integer) As Integer
    Function GetChannelPairs() As List(Of KeyValuePair(Of String, Integer))
    Function GetSelectVideoOutputEmbeddedAudioPairs() As List(Of KeyValuePair(Of String, Integer))
    Function GetSelectAnalogOutputOrDanteAudioDeEmbeddedPairs() As List(Of KeyValuePair(Of String, Integer))
    Function GetOutputCount(ByVal board As Integer) As Integer

End Interface
