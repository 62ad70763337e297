' Declares shared entry points into the native SI300.DLL, whose names point to printing text,
' images, in-memory bitmaps and XML documents. Each call goes straight to unmanaged code using the
' cdecl convention and returns the library's integer result unchanged.
Imports System.Runtime.InteropServices

Namespace Impressao
Public Class SI300
    <DllImport("SI300.DLL", CallingConvention:=CallingConvention.Cdecl)>
    Public Shared Function SI300_iImprimirTexto(ByVal texto As String, ByVal tamanho As Integer) As Integer
    End Function

    <DllImport("SI300.DLL", CallingConvention:=CallingConvention.Cdecl)>
    Public Shared Function SI300_iImprimirImagem(ByVal arq As String) As Integer
    End Function

    <DllImport("SI300.DLL", CallingConvention:=CallingConvention.Cdecl)>
    Public Shared Function SI300_iCarregarBMPMemoria(ByVal pszpath As String, ByVal tipo As Integer) As Integer
    End Function

    ''' <summary>
    ''' Takes no arguments, so whatever it prints must come from state held inside the native
    ''' library rather than from this class.
    ''' </summary>
    <DllImport("SI300.DLL", CallingConvention:=CallingConvention.Cdecl)>
    Public Shared Function SI300_iImprimirBMPMemoria() As Integer
    End Function

    <DllImport("SI300.DLL", CallingConvention:=CallingConvention.Cdecl)>
    Public Shared Function SI300_iImprimirXML(ByVal pszPath As String, ByVal ptAutorizacao As String, ByVal dhRecto As String, ByVal tpCupom As Integer, ByVal CIDTOKEN As String, ByVal CSC As String, viaEstabelecimento As Integer, Endereco As Boolean) As Integer
    End Function
End Class
End Namespace
