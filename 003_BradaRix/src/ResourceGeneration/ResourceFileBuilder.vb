' Writes three fixed string messages to resmes.resources in the current directory, replacing any
' file already there.
Namespace ResourceGeneration
Module ResourceFileBuilder
    Function WriteResourceFile()

        Dim rw As New System.Resources.ResourceWriter("resmes.resources")
        rw.AddResource("MSG", "Activation code accepted.")
        rw.AddResource("CER", "Authenticity Certificate.")
        rw.AddResource("Key", "Thank you for regestring this product.")
        ' Close generates the resource data, so the file is not complete until this call.
        rw.Close()
        Return Nothing

    End Function
End Module
End Namespace
