Namespace My.Resources

    ''' <summary>The add-in's resources, from My Project\Resources.resx.</summary>
    Friend Module Resources
        ''' <summary>
        ''' Created once, it reads the EvvoTo.Resources set from this assembly.
        ''' </summary>
        Private ReadOnly resourceMan As New System.Resources.ResourceManager("EvvoTo.Resources", GetType(Resources).Assembly)

        Friend ReadOnly Property CVB_User_Manual_r5() As Byte()
            Get
                ' A name absent from the set gives Nothing, which CType passes through.
                Return CType(resourceMan.GetObject("CVB_User_Manual_r5"), Byte())
            End Get
        End Property
    End Module

End Namespace
