' Stand-in for the CsGL OpenGL library, which no package registry serves. It is not a renderer:
' it holds only the members Uzay Yolu calls, draws nothing, and hands out texture names so the
' game's own code runs unchanged.
Namespace CsGL.OpenGL

    ''' <summary>The control the game places on its form as the OpenGL drawing surface.</summary>
    Public Class OpenGLControl
        Inherits System.Windows.Forms.Control
    End Class

    ''' <summary>The OpenGL calls the game makes. Each one draws nothing.</summary>
    Public Class OpenGL
        Private Shared sonraki_kaplama As UInteger = 0

        ''' <summary>Fills the first n slots of textures with texture names not handed out before.</summary>
        Public Shared Sub glGenTextures(ByVal n As Integer, ByVal textures() As UInteger)
            For i As Integer = 0 To n - 1
                sonraki_kaplama += 1UI
                textures(i) = sonraki_kaplama
            Next
        End Sub

        Public Shared Sub glClearColor(ByVal red As Single, ByVal green As Single, ByVal blue As Single, ByVal alpha As Single)
        End Sub

        Public Shared Sub glClear(ByVal mask As UInteger)
        End Sub

        Public Shared Sub glEnable(ByVal cap As UInteger)
        End Sub

        Public Shared Sub glBindTexture(ByVal target As UInteger, ByVal texture As UInteger)
        End Sub

        Public Shared Sub glBegin(ByVal mode As UInteger)
        End Sub

        Public Shared Sub glEnd()
        End Sub

        Public Shared Sub glTexCoord2f(ByVal s As Single, ByVal t As Single)
        End Sub

        Public Shared Sub glVertex2f(ByVal x As Single, ByVal y As Single)
        End Sub

        Public Shared Sub glTexParameteri(ByVal target As UInteger, ByVal pname As UInteger, ByVal param As Integer)
        End Sub

        Public Shared Sub glTexImage2D(ByVal target As UInteger, ByVal level As Integer, ByVal internalformat As Integer, ByVal width As Integer, ByVal height As Integer, ByVal border As Integer, ByVal format As UInteger, ByVal type As UInteger, ByVal pixels As System.IntPtr)
        End Sub
    End Class

    ''' <summary>The OpenGL calls with the constants the game passes to them.</summary>
    Public Class GL
        Inherits OpenGL
        Public Const GL_TEXTURE_2D As UInteger = &HDE1UI
        Public Const GL_TEXTURE_MAG_FILTER As UInteger = &H2800UI
        Public Const GL_TEXTURE_MIN_FILTER As UInteger = &H2801UI
        Public Const GL_LINEAR As UInteger = &H2601UI
        Public Const GL_RGB8 As UInteger = &H8051UI
        Public Const GL_BGR_EXT As UInteger = &H80E0UI
        Public Const GL_UNSIGNED_BYTE As UInteger = &H1401UI
        Public Const GL_QUADS As UInteger = &H7UI
        Public Const GL_COLOR_BUFFER_BIT As UInteger = &H4000UI
        Public Const GL_DEPTH_BUFFER_BIT As UInteger = &H100UI
    End Class

End Namespace
