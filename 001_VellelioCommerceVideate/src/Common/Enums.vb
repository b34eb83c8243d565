Namespace Common.Enums

    ''' <summary>
    ''' Border style of a designer control: Normal paints a raised/sunken 3D border, Flat a flat one.
    ''' </summary>
    Public Enum ObjectStyle As Integer
        Normal = 0
        Flat = 1
    End Enum

    ''' <summary>
    ''' Directions in which a designer control may be resized. The values are bit flags, as
    ''' ControlManager tests them: N and S (1, 2) move only the vertical edges, E and W (4, 8) only
    ''' the horizontal ones, the corners (16 to 128) both; All allows every direction.
    ''' </summary>
    <Flags()> Public Enum ResizeDirection As Integer
        N = 1
        S = 2
        E = 4
        W = 8
        NE = 16
        NW = 32
        SE = 64
        SW = 128
        All = N Or S Or E Or W Or NE Or NW Or SE Or SW
    End Enum

End Namespace
