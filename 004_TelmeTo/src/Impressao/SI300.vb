' Wraps the native SI300.DLL so managed code can call its printing routines for text, image files,
' in-memory bitmaps and XML documents. Each method is a bodiless Shared declaration that forwards
' straight to its named export and hands back that export's Integer result unchanged.
Imports System.Runtime.InteropServices

Namespace Impressao
Public Class SI300

	''' <summary>
	''' Cdecl must match the DLL's exports; with the wrong convention the stack is left unbalanced
	''' after each call.
	''' </summary>
	<DllImportAttribute("SI300.DLL", EntryPoint:="SI300_iImprimirTexto", CallingConvention:=CallingConvention.Cdecl)>
	Public Shared Function SI300_iImprimirTexto(ByVal texto As String,
									   ByVal tamanho As Integer) As Integer
	End Function

	<DllImportAttribute("SI300.DLL", EntryPoint:="SI300_iImprimirImagem", CallingConvention:=CallingConvention.Cdecl)>
	Public Shared Function SI300_iImprimirImagem(ByVal arq As String) As Integer
	End Function

	<DllImportAttribute("SI300.DLL", EntryPoint:="SI300_iCarregarBMPMemoria", CallingConvention:=CallingConvention.Cdecl)>
	Public Shared Function SI300_iCarregarBMPMemoria(ByVal pszpath As String, ByVal tipo As Integer) As Integer
	End Function

	''' <summary>
	''' Takes no arguments, so what it prints comes from state held inside the DLL rather than from
	''' the caller.
	''' </summary>
	<DllImportAttribute("SI300.DLL", EntryPoint:="SI300_iImprimirBMPMemoria", CallingConvention:=CallingConvention.Cdecl)>
	Public Shared Function SI300_iImprimirBMPMemoria() As Integer
	End Function

	''' <summary>
	''' The Boolean parameter is marshaled by default as a 4-byte Win32 BOOL.
	''' </summary>
	<DllImportAttribute("SI300.DLL", EntryPoint:="SI300_iImprimirXML", CallingConvention:=CallingConvention.Cdecl)>
	Public Shared Function SI300_iImprimirXML(ByVal pszPath As String,
									 ByVal ptAutorizacao As String,
									 ByVal dhRecto As String,
									 ByVal tpCupom As Integer,
									 ByVal CIDTOKEN As String,
									 ByVal CSC As String,
									 ByVal viaEstabelecimento As Integer,
									 ByVal Endereco As Boolean) As Integer
	End Function

End Class
End Namespace
