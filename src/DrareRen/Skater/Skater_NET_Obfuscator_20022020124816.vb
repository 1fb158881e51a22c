' Declares an attribute for assemblies and classes, carrying one optional string.
Namespace DrareRen.Skater
    <AttributeUsage(AttributeTargets.Assembly Or AttributeTargets.Class)> Public Class Skater_NET_Obfuscator_20022020124816
        Inherits Attribute
        ''' <summary>
        ''' Set as a named argument where the attribute is applied; otherwise stays Nothing.
        ''' </summary>
        Public dc As String
    End Class
End Namespace
