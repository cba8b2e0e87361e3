/*
 * Stand-in for usblptio.dll, the USB-to-I2C adapter's Windows driver, which can't be had here.
 * It answers as the adapter with an LMH1982 on its I2C bus at address 110 (6Eh): detection
 * succeeds, a write to that address stores the byte in the addressed register and a read
 * returns what the register holds, both acknowledged (0). Any other device address answers
 * ERROR_NOACK (88h). Registers start at zero. Only the entry points the program calls are here,
 * with Module1's signatures.
 */
#define CHIP_ID 110
#define ERROR_NOACK 0x88

static unsigned char registers[256];

unsigned char DllUSBDeviceDetect(unsigned char config)
{
    return 1;
}

unsigned char DllUSBSendCmd_WriteToPortBconfig(unsigned char data)
{
    return 0;
}

unsigned char DllUSBSendCmd_WriteToPortB(unsigned char data)
{
    return 0;
}

unsigned char DllWriteToDevice(int port, unsigned char addr, unsigned char data,
                               unsigned char iface, unsigned char id)
{
    if (id != CHIP_ID)
        return ERROR_NOACK;
    registers[addr] = data;
    return 0;
}

unsigned char DllReadFromDevice(int port, unsigned char addr, unsigned char *data,
                                unsigned char iface, unsigned char id)
{
    if (id != CHIP_ID)
        return ERROR_NOACK;
    *data = registers[addr];
    return 0;
}
