Option Strict Off
Option Explicit On

''' <summary>
''' Module fields are shared, so all callers in this assembly get one engine, built on first use.
''' </summary>
Module UpgradeSupport
	
	'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
	' Global definitions to support the Upgrade Helper support library.
	'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
	
	
	' This is a default instance of the rdoEngine object.
	' It will match the behaviour of VB4 and is provided for
	' backwards compatibility only. Use of this instance is
	' discouraged except for upgrade purposes.
	Friend RDOrdoEngine_definst As New RDO.rdoEngine
	
End Module
