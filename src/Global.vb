Module [Global]

    ' The rotation model opened at start (gm_pat & "\Data\System\GMAP_2012.sys") or from the
    ' GPlates menu.
    Public DefaultRotFile As String
    ' The shapefile last read.
    Public PLATESfileName As String
    ' The reference plate id (the main window's "GPlates Ref_Id" box); 0 = the absolute frame.
    Public Selected_Plate As Integer

End Module
