' Maps a room number to a fixed colour from a 50-entry palette, so the same number always gets the
' same colour on every call and run.
Imports System.Drawing

Public Class OdaRenkYardimci

    ''' <summary>
    ''' The order matters: the index from GetRenk picks by position, so reordering or resizing this
    ''' array changes the colour of existing rooms.
    ''' </summary>
    Private Shared ReadOnly RenkListesi As Color() = {
        Color.LightSalmon, Color.MediumSeaGreen, Color.LightSkyBlue, Color.Khaki, Color.Plum,
        Color.CadetBlue, Color.Coral, Color.MediumOrchid, Color.Tan, Color.LightSteelBlue,
        Color.MistyRose, Color.DarkSeaGreen, Color.PaleTurquoise, Color.PaleGoldenrod, Color.Thistle,
        Color.LightCyan, Color.LightCoral, Color.PaleVioletRed, Color.Moccasin, Color.Lavender,
        Color.LightPink, Color.MediumAquamarine, Color.PowderBlue, Color.LemonChiffon, Color.Wheat,
        Color.LightGreen, Color.Aquamarine, Color.LightYellow, Color.LavenderBlush, Color.Bisque,
        Color.Azure, Color.Honeydew, Color.Beige, Color.BlanchedAlmond, Color.AliceBlue,
        Color.OldLace, Color.Gainsboro, Color.SeaShell, Color.FloralWhite, Color.MintCream,
        Color.AntiqueWhite, Color.Cornsilk, Color.GhostWhite, Color.Ivory, Color.Snow,
        Color.WhiteSmoke, Color.PapayaWhip, Color.NavajoWhite, Color.BurlyWood, Color.SandyBrown
    }

    Public Shared Function GetRenk(ByVal odaNo As Integer) As Color
        ' Integer.GetHashCode returns the value itself, so room 101 gives 101 Mod 50 = 1
        ' (MediumSeaGreen) and -7 gives 7 (MediumOrchid); Math.Abs throws OverflowException for
        ' Integer.MinValue.
        Dim index = Math.Abs(odaNo.GetHashCode()) Mod RenkListesi.Length
        Return RenkListesi(index)
    End Function

End Class
