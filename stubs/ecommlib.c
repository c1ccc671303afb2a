/*
 * Stand-in for ecommlib.dll, the Windows driver library of the ECOM USB-CAN adapter, together
 * with a CANbridge module on the adapter's bus. It is not the maker's library: it exports only
 * the functions that ECOM_CAN.vb declares, with the structure layouts declared there, and the
 * module answers the frames that the configurator sends as the configurator expects.
 *
 * Environment:
 *   ECOMSTUB_SERIALS  serial numbers of the attached adapters, separated by commas or spaces
 *                     (one adapter, 12345, when unset)
 *   ECOMSTUB_PROFILE  file holding the module's 336-byte profile: read when an adapter opens,
 *                     written when a profile download completes (erased, all 255, when unset)
 *   ECOMSTUB_PROGRAM  file to which the module appends each program frame that it takes in
 *                     bootloader mode: packet number, AA or AB, address and data bytes in hex
 */
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <time.h>

typedef struct {
    uint32_t id;
    uint8_t data[8];
    uint8_t options;
    uint8_t length;
    int32_t timestamp;
} EFFMessage;

typedef struct {
    uint8_t idh;
    uint8_t idl;
    uint8_t data[8];
    uint8_t options;
    uint8_t length;
    int32_t timestamp;
} SFFMessage;

typedef struct {
    uint32_t serial_number;
    uint8_t can_open;
    uint8_t ser_open;
    uint8_t reserved;
    uint8_t sync_can_tx;
    void *handle;
    uint8_t reserved1, reserved2, reserved3, reserved4, reserved5;
} DeviceInfo;

#define MAX_DEVICES 16
#define QUEUE_SIZE 4096
#define PROFILE_LENGTH 336
#define MODULE_ADDRESS 0x80

typedef struct {
    uint32_t serial_number;
    int open;
    EFFMessage eff[QUEUE_SIZE];
    int eff_in, eff_count;
} Device;

typedef struct {
    int next;
} Search;

static Device devices[MAX_DEVICES];
static int device_count = -1;

/* the CANbridge module */
static uint8_t profile[PROFILE_LENGTH];
static uint8_t broadcast[255 * 7];
static int broadcast_packets;
static int receiving_profile;
static int bootloader_mode;
static long program_packets;
static long requested_packet;

static void find_devices(void)
{
    const char *list = getenv("ECOMSTUB_SERIALS");
    char *copy, *item;

    if (device_count >= 0)
        return;
    device_count = 0;
    if (list == NULL)
        list = "12345";
    copy = strdup(list);
    for (item = strtok(copy, ", "); item != NULL && device_count < MAX_DEVICES; item = strtok(NULL, ", "))
        devices[device_count++].serial_number = (uint32_t)strtoul(item, NULL, 10);
    free(copy);
}

static int32_t timestamp_now(void)
{
    struct timespec now;

    clock_gettime(CLOCK_MONOTONIC, &now);
    /* the configurator scales the timestamp by 0.064 to milliseconds */
    return (int32_t)((now.tv_sec * 1000000LL + now.tv_nsec / 1000) / 64);
}

static void receive(Device *device, uint32_t id, const uint8_t *data, uint8_t length)
{
    EFFMessage *message;

    if (device->eff_count == QUEUE_SIZE)
        return;
    message = &device->eff[device->eff_in];
    memset(message, 0, sizeof *message);
    message->id = id;
    if (length > 0)
        memcpy(message->data, data, length);
    message->length = length;
    message->timestamp = timestamp_now();
    device->eff_in = (device->eff_in + 1) % QUEUE_SIZE;
    device->eff_count++;
}

static void read_profile(void)
{
    const char *name = getenv("ECOMSTUB_PROFILE");
    FILE *file;

    memset(profile, 255, sizeof profile);
    if (name != NULL && (file = fopen(name, "rb")) != NULL) {
        if (fread(profile, 1, sizeof profile, file) == 0)
            memset(profile, 255, sizeof profile);
        fclose(file);
    }
}

static void write_profile(void)
{
    const char *name = getenv("ECOMSTUB_PROFILE");
    FILE *file;

    if (name != NULL && (file = fopen(name, "wb")) != NULL) {
        fwrite(profile, 1, sizeof profile, file);
        fclose(file);
    }
}

static void send_profile(Device *device)
{
    uint8_t data[8];
    int packets = (PROFILE_LENGTH + 6) / 7;
    int packet, i, index;

    data[0] = 0x20;
    data[1] = PROFILE_LENGTH & 0xFF;
    data[2] = PROFILE_LENGTH >> 8;
    data[3] = (uint8_t)packets;
    data[4] = 0xFF;
    data[5] = 0xF0;
    data[6] = 0xFF;
    data[7] = 0x00;
    receive(device, 0x18ECFF00u | MODULE_ADDRESS, data, 8);
    for (packet = 1; packet <= packets; packet++) {
        data[0] = (uint8_t)packet;
        for (i = 1; i <= 7; i++) {
            index = (packet - 1) * 7 + i - 1;
            data[i] = index < PROFILE_LENGTH ? profile[index] : 0xFF;
        }
        receive(device, 0x18EBFF00u | MODULE_ADDRESS, data, 8);
    }
}

static void request_packet(Device *device, long packet)
{
    uint8_t data[2];

    data[0] = packet & 0xFF;
    data[1] = (packet >> 8) & 0xFF;
    receive(device, 0x0055AA55u, data, 2);
}

static void take_program_frame(Device *device, const EFFMessage *frame, uint8_t format)
{
    const char *name = getenv("ECOMSTUB_PROGRAM");
    FILE *file;
    int i;

    if (name != NULL && (file = fopen(name, "a")) != NULL) {
        fprintf(file, "%ld %02X %02X%02X", requested_packet, format, (unsigned)((frame->id >> 8) & 0xFF), (unsigned)(frame->id & 0xFF));
        if (frame->length > 0)
            fputc(' ', file);
        for (i = 0; i < frame->length && i < 8; i++)
            fprintf(file, "%02X", frame->data[i]);
        fputc('\n', file);
        fclose(file);
    }
    if (requested_packet >= program_packets) {
        bootloader_mode = 0;
        receive(device, 0x005A5A5Au, NULL, 0);
    } else {
        request_packet(device, ++requested_packet);
    }
}

/* the module's answer to a frame on the bus */
static void module_takes(Device *device, const EFFMessage *frame)
{
    uint32_t pgn = (frame->id >> 8) & 0x1FFFF;
    uint8_t format = (pgn >> 8) & 0xFF;
    int i, index;

    if ((frame->id & 0x1FFFFFFF) == 0x00A555AAu) {
        program_packets = frame->data[0] | (frame->data[1] << 8);
        bootloader_mode = 1;
        requested_packet = 1;
        request_packet(device, requested_packet);
    } else if (bootloader_mode && (format == 0xAA || format == 0xAB)) {
        take_program_frame(device, frame, format);
    } else if (format == 0xEA && frame->length >= 3 && frame->data[0] == 0xF0 && frame->data[1] == 0xFF && frame->data[2] == 0x00) {
        send_profile(device);
    } else if (format == 0xEC && frame->data[0] == 0x20 && frame->data[5] == 0xF0 && frame->data[6] == 0xFF && frame->data[7] == 0x00) {
        broadcast_packets = frame->data[3];
        receiving_profile = 1;
    } else if (format == 0xEB && receiving_profile) {
        if (frame->data[0] >= 1 && frame->data[0] <= broadcast_packets)
            for (i = 1; i <= 7; i++) {
                index = (frame->data[0] - 1) * 7 + i - 1;
                broadcast[index] = frame->data[i];
            }
        if (frame->data[0] == broadcast_packets) {
            receiving_profile = 0;
            memcpy(profile, broadcast, PROFILE_LENGTH);
            write_profile();
        }
    }
}

static Device *device_of(void *handle)
{
    Device *device = handle;

    if (device < devices || device >= devices + MAX_DEVICES || !device->open)
        return NULL;
    return device;
}

void *StartDeviceSearch(int flag)
{
    Search *search = calloc(1, sizeof(Search));

    (void)flag;
    find_devices();
    return search != NULL ? (void *)search : (void *)-1;
}

uint8_t FindNextDevice(void *handle, DeviceInfo *info)
{
    Search *search = handle;
    Device *device;

    if (search->next >= device_count)
        return 1;
    device = &devices[search->next++];
    memset(info, 0, sizeof *info);
    info->serial_number = device->serial_number;
    info->can_open = (uint8_t)device->open;
    info->handle = device->open ? device : NULL;
    return 0;
}

uint8_t CloseDeviceSearch(void *handle)
{
    free(handle);
    return 0;
}

void *CANOpen(int serial_number, uint8_t baud_rate, uint8_t *error_code)
{
    int i;

    (void)baud_rate;
    find_devices();
    for (i = 0; i < device_count; i++)
        if (devices[i].serial_number == (uint32_t)serial_number && !devices[i].open) {
            devices[i].open = 1;
            read_profile();
            *error_code = 0;
            return &devices[i];
        }
    *error_code = 1;
    return NULL;
}

void *CANSetupDevice(void *handle, uint8_t command, uint8_t property)
{
    (void)command;
    (void)property;
    return device_of(handle) != NULL ? NULL : (void *)1;
}

uint8_t CloseDevice(void *handle)
{
    Device *device = device_of(handle);

    if (device == NULL)
        return 1;
    device->open = 0;
    device->eff_in = device->eff_count = 0;
    return 0;
}

intptr_t GetQueueSize(void *handle, uint8_t flag)
{
    Device *device = device_of(handle);

    /* the module sends no standard frames, so that queue (flag 2) stays empty */
    if (device == NULL || flag == 2)
        return 0;
    return device->eff_count;
}

uint8_t CANReceiveMessageEx(void *handle, EFFMessage *message)
{
    Device *device = device_of(handle);

    if (device == NULL || device->eff_count == 0)
        return 1;
    *message = device->eff[(device->eff_in - device->eff_count + QUEUE_SIZE) % QUEUE_SIZE];
    device->eff_count--;
    return 0;
}

uint8_t CANReceiveMessage(void *handle, SFFMessage *message)
{
    (void)handle;
    (void)message;
    return 1;
}

uint8_t CANTransmitMessageEx(void *handle, EFFMessage *message)
{
    Device *device = device_of(handle);

    if (device == NULL)
        return 1;
    module_takes(device, message);
    return 0;
}

uint8_t CANTransmitMessage(void *handle, SFFMessage *message)
{
    (void)message;
    /* the module takes no standard frames */
    return device_of(handle) != NULL ? 0 : 1;
}
