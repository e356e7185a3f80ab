/*
 * Stand-in for the USBXpress driver DLL (SiUSBXp.Dll) and the evaluation board behind it: one
 * board, whose MCU answers the packets of MCUInterface.F32xMCUCommunication. It is plain memory:
 *   - four DSPLLs of 256 registers, at I2C 0x68-0x6B (A-D) and, for A2 = 1, 0x6C-0x6F (both sets
 *     reach the same four); in SPI mode the DUT is DSPLL A;
 *   - slave devices: 0 = board EEPROM (256 bytes, byte 0 = EVB type), 1 = CPLD (16 registers,
 *     the pin registers; register 0 = CPLD build), 2 = serial-number device (the serial number);
 *   - the MCU's five digital ports, the analog MUX (no analog input is modelled: reads 0), and
 *     the firmware version.
 * DUT packets decode the encoding PrecisionClkLowLevel defines: [0x20, mode, command, data,
 * (I2C address in I2C mode)]; command 0x00 sets the register pointer, 0x40 writes data, 0x80 reads,
 * 0xA0 reads and moves the pointer on. A DSPLL or slave that is not there answers status 1.
 * Memory is loaded at the first open from the power-on image poweron.txt ("addr, XXh" lines under
 * #DSPLL, #EEPROM and #CPLD) and kept for the life of the process.
 * Settings (environment): SIUSBXP_SERIAL = the serial number reported (default EVB0001);
 * SIUSBXP_NO_BOARD = any non-empty value: no board is connected.
 */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

#define SI_SUCCESS 0x00
#define SI_DEVICE_NOT_FOUND 0xFF
#define SI_INVALID_HANDLE 0x01
#define SI_INVALID_PARAMETER 0x06
#define SI_GLOBAL_DATA_ERROR 0x0B
#define SI_RX_READY 0x02
#define MAX_HANDLES 64
#define NO_ACK 1

#ifndef IMAGE_FILE
#define IMAGE_FILE "poweron.txt"
#endif

static unsigned char dspll[4][256], dspll_pointer[4];
static unsigned char eeprom[256], cpld[16], ports[5], mux[2];
static int loaded, read_timeout = 5000, write_timeout = 5000;
static struct { int open; unsigned char rx[512]; int rx_count; } handles[MAX_HANDLES + 1];

static const char *serial_number(void)
{
	const char *s = getenv("SIUSBXP_SERIAL");
	return (s && *s) ? s : "EVB0001";
}

static int no_board(void)
{
	const char *s = getenv("SIUSBXP_NO_BOARD");
	return s && *s;
}

static int load_image(void)
{
	char line[256];
	unsigned char *memory = NULL;
	int size = 0, address, value, d;
	FILE *f = fopen(IMAGE_FILE, "r");
	if (!f) return 0;
	memset(eeprom, 0xFF, sizeof eeprom);
	while (fgets(line, sizeof line, f))
	{
		if (strncmp(line, "#DSPLL", 6) == 0) { memory = dspll[0]; size = 256; }
		else if (strncmp(line, "#EEPROM", 7) == 0) { memory = eeprom; size = sizeof eeprom; }
		else if (strncmp(line, "#CPLD", 5) == 0) { memory = cpld; size = sizeof cpld; }
		else if (memory && sscanf(line, "%d , %xh", &address, &value) == 2 && address >= 0 && address < size)
			memory[address] = (unsigned char)value;
	}
	fclose(f);
	for (d = 1; d < 4; d++) memcpy(dspll[d], dspll[0], 256);
	return 1;
}

/* reads and writes a slave memory: data[0] is the start address, the rest is written from there */
static void slave_memory(unsigned char *memory, int size, const unsigned char *data, int n_send, unsigned char *reply, int n_receive)
{
	int address = n_send > 0 ? data[0] : 0, i;
	for (i = 1; i < n_send; i++) memory[(address + i - 1) % size] = data[i];
	for (i = 0; i < n_receive; i++) reply[1 + i] = memory[(address + i) % size];
}

/* answers one MCU packet; returns the reply length */
static int answer(const unsigned char *p, int n, unsigned char *reply)
{
	int i, d = 0;
	memset(reply, 0, 256);
	switch (p[0])
	{
	case 0x20: /* DUT: mode, command, data, I2C address */
		if (p[1] == 2)
		{
			if (n < 5 || p[4] < 0x68 || p[4] > 0x6F) { reply[0] = NO_ACK; return 2; }
			d = p[4] & 3;
		}
		switch (p[2])
		{
		case 0x00: dspll_pointer[d] = p[3]; break;
		case 0x40: dspll[d][dspll_pointer[d]] = p[3]; break;
		case 0x80: reply[1] = dspll[d][dspll_pointer[d]]; break;
		case 0xA0: reply[1] = dspll[d][dspll_pointer[d]++]; break;
		default: reply[0] = NO_ACK;
		}
		return 2;
	case 0x21: /* slave device: slave, bytes sent, bytes to receive, data */
		if (p[1] == 0) slave_memory(eeprom, sizeof eeprom, p + 4, p[2], reply, p[3]);
		else if (p[1] == 1) slave_memory(cpld, sizeof cpld, p + 4, p[2], reply, p[3]);
		else if (p[1] == 2) strncpy((char *)reply + 1, serial_number(), p[3]);
		else reply[0] = NO_ACK;
		return p[3] + 1;
	case 0x40: case 0x41: case 0x42: /* set, clear, toggle digital bits: five port masks */
		for (i = 0; i < 5; i++)
		{
			if (p[0] == 0x40) ports[i] |= p[1 + i];
			else if (p[0] == 0x41) ports[i] &= ~p[1 + i];
			else ports[i] ^= p[1 + i];
			reply[1 + i] = ports[i];
		}
		return 6;
	case 0x43: /* write digital port */
		if (p[1] < 5) reply[1] = ports[p[1]] = p[2]; else reply[0] = NO_ACK;
		return 2;
	case 0x44: /* query digital port */
		if (p[1] < 5) reply[1] = ports[p[1]]; else reply[0] = NO_ACK;
		return 2;
	case 0x60: /* analog voltage: two bytes */
		return 3;
	case 0x61: /* analog MUX */
		mux[0] = p[1];
		mux[1] = p[2];
		return 1;
	case 0x80: /* firmware version 1.00: major, then tenths and hundredths as nibbles */
		reply[1] = 1;
		return 3;
	}
	reply[0] = NO_ACK;
	return 1;
}

static int valid(unsigned int h)
{
	return h >= 1 && h <= MAX_HANDLES && handles[h].open;
}

int SI_GetNumDevices(unsigned int *number)
{
	*number = no_board() ? 0 : 1;
	return SI_SUCCESS;
}

int SI_GetProductString(unsigned int device, unsigned char *text, unsigned int flags)
{
	const char *s[] = { serial_number(), "Precision Clock EVB (stand-in)", "0000", "0000" };
	if (no_board() || device != 0) return SI_DEVICE_NOT_FOUND;
	if (flags > 3) return SI_INVALID_PARAMETER;
	strcpy((char *)text, s[flags]);
	return SI_SUCCESS;
}

int SI_Open(unsigned int device, unsigned int *handle)
{
	unsigned int h;
	if (no_board() || device != 0) return SI_DEVICE_NOT_FOUND;
	if (!loaded && !(loaded = load_image()))
	{
		fprintf(stderr, "SiUSBXp stand-in: cannot read the power-on image %s\n", IMAGE_FILE);
		return SI_GLOBAL_DATA_ERROR;
	}
	for (h = 1; h <= MAX_HANDLES; h++)
	{
		if (!handles[h].open)
		{
			handles[h].open = 1;
			handles[h].rx_count = 0;
			*handle = h;
			return SI_SUCCESS;
		}
	}
	return SI_DEVICE_NOT_FOUND;
}

int SI_Close(unsigned int h)
{
	if (!valid(h)) return SI_INVALID_HANDLE;
	handles[h].open = 0;
	return SI_SUCCESS;
}

int SI_Write(unsigned int h, unsigned char *buffer, int count, int *written, int overlapped)
{
	unsigned char reply[256];
	int n;
	(void)overlapped;
	if (!valid(h)) return SI_INVALID_HANDLE;
	if (count < 1 || count > 64) return SI_INVALID_PARAMETER;
	n = answer(buffer, count, reply);
	if (handles[h].rx_count + n > (int)sizeof handles[h].rx) handles[h].rx_count = 0;
	memcpy(handles[h].rx + handles[h].rx_count, reply, n);
	handles[h].rx_count += n;
	*written = count;
	return SI_SUCCESS;
}

int SI_Read(unsigned int h, unsigned char *buffer, int count, int *returned, int overlapped)
{
	int n;
	(void)overlapped;
	if (!valid(h)) return SI_INVALID_HANDLE;
	n = count < handles[h].rx_count ? count : handles[h].rx_count;
	memcpy(buffer, handles[h].rx, n);
	memmove(handles[h].rx, handles[h].rx + n, handles[h].rx_count - n);
	handles[h].rx_count -= n;
	*returned = n;
	return SI_SUCCESS;
}

int SI_SetTimeouts(int read, int write)
{
	read_timeout = read;
	write_timeout = write;
	return SI_SUCCESS;
}

int SI_GetTimeouts(int *read, int *write)
{
	*read = read_timeout;
	*write = write_timeout;
	return SI_SUCCESS;
}

int SI_CheckRXQueue(unsigned int h, unsigned int *count, unsigned int *status)
{
	if (!valid(h)) return SI_INVALID_HANDLE;
	*count = handles[h].rx_count;
	*status = handles[h].rx_count ? SI_RX_READY : 0;
	return SI_SUCCESS;
}

int SI_FlushBuffers(unsigned int h, unsigned char transmit, unsigned char receive)
{
	(void)transmit;
	if (!valid(h)) return SI_INVALID_HANDLE;
	if (receive) handles[h].rx_count = 0;
	return SI_SUCCESS;
}
