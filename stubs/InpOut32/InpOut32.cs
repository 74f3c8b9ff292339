// Stand-in for inpout32.dll, the Windows DLL that reads and writes the PC's I/O ports (here the
// parallel port of the foot pedals), which cannot be had here. There is no port and no pedal:
// every read gives the status byte of an idle parallel port with nothing pressed (0x78: the input
// lines high, BUSY inverted), so the pedal polling runs and never sees a press.
public static class InpOut32
{
    private const short IdleStatus = 0x78;

    public static short Inp32(short PortAddress)
    {
        return IdleStatus;
    }
}
