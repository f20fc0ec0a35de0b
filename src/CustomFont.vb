Imports System.Drawing.Text
Imports System.Runtime.InteropServices
Module CustomFont
    'This module is used to load custom font defined in Project Resources.
    'To use CustomFont do this >> Label1.Font = CustomFont.GetInstance(12, FontStyle.Regular)

    Private _pfc As PrivateFontCollection = Nothing

    Public ReadOnly Property GetInstance(ByVal Size As Single, ByVal style As FontStyle) As Font
        Get
            ' Loads the collection on first use only; later calls reuse it.
            If (_pfc Is Nothing) Then LoadFont()
            ' Each call returns a new Font that the caller owns and should dispose.
            Return New Font(_pfc.Families(0), Size, style)
        End Get
    End Property

    Private Sub LoadFont()
        Try
            _pfc = New PrivateFontCollection
            'Allocate some memory for copy font from Resources To PFC.
            Dim _fptr As IntPtr = Marshal.AllocCoTaskMem(My.Resources.LCD_Solid.Length)
            ' AddMemoryFont needs a pointer, so the resource bytes go to unmanaged memory first.
            Marshal.Copy(My.Resources.LCD_Solid, 0, _fptr, My.Resources.LCD_Solid.Length)
            _pfc.AddMemoryFont(_fptr, My.Resources.LCD_Solid.Length)
            Marshal.FreeCoTaskMem(_fptr)
        Catch ex As Exception
        End Try
    End Sub
End Module
