/* Stand-in for the CAN card's native driver PISOCAN_CE.dll, which needs the card itself.
 * Built as libPISOCAN_CE.so, which Mono loads for DllImport("PISOCAN_CE.dll").
 * It models, inside the process, one board (number 0) with two ports (1 and 2) on one bus:
 * a frame sent on an open port reaches every other open port at the same baud rate whose
 * acceptance filter takes it. Written from the callers in CAN200.cs and Form1.vb. */
#include <stdint.h>
#include <string.h>

#define PORTS 2
#define QUEUE 64

enum { CAN_OK, CAN_BOARD_ERROR, CAN_PORT_ERROR, CAN_NOT_INIT, CAN_BAUD_ERROR, CAN_NOT_OPEN,
       CAN_MODE_ERROR, CAN_ID_ERROR, CAN_DLC_ERROR, CAN_NO_MESSAGE };
enum { CLOSED, INITIALISED, OPEN };

typedef struct { uint8_t mode, rtr, dlc, data[8]; uint32_t id; } Frame;

static struct {
    int state;
    uint8_t baud;
    uint32_t code, mask;
    Frame queue[QUEUE];
    int first, count;
} ports[PORTS];

static int find(uint8_t board, uint8_t port, int *p)
{
    if (board != 0) return CAN_BOARD_ERROR;
    if (port < 1 || port > PORTS) return CAN_PORT_ERROR;
    *p = port - 1;
    return CAN_OK;
}

uint64_t CAN_GetDllVersion(void) { return 0x0001000000000000ULL; } /* 1.0.0.0, 16 bits a part */

int32_t CAN_TotalBoard(void) { return 1; }

/* Sets the port's state and drops the frames it holds. */
static int restart(uint8_t board, uint8_t port, int state)
{
    int p, ret = find(board, port, &p);
    if (ret) return ret;
    ports[p].state = state;
    ports[p].count = 0;
    return CAN_OK;
}

int32_t CAN_Init(uint8_t board, uint8_t port) { return restart(board, port, INITIALISED); }

int32_t CAN_Reset(uint8_t board, uint8_t port) { return restart(board, port, CLOSED); }

int32_t CAN_ConfigWithoutStructure(uint8_t board, uint8_t port, uint32_t code, uint32_t mask, uint8_t baud)
{
    int p, ret = find(board, port, &p);
    if (ret) return ret;
    if (ports[p].state == CLOSED) return CAN_NOT_INIT;
    if (baud < 1 || baud > 5) return CAN_BAUD_ERROR; /* 125K, 250K, 500K, 800K, 1M */
    ports[p].baud = baud;
    ports[p].code = code;
    ports[p].mask = mask;
    ports[p].state = OPEN;
    return CAN_OK;
}

int32_t CAN_SendMsgWithOutStruct(uint8_t board, uint8_t port, uint8_t mode, uint32_t id, uint8_t rtr, uint8_t dlc, const uint8_t *data)
{
    int p, q, ret = find(board, port, &p);
    if (ret) return ret;
    if (ports[p].state != OPEN) return CAN_NOT_OPEN;
    if (mode > 1) return CAN_MODE_ERROR;
    if (id > (mode ? 0x1FFFFFFFu : 0x7FFu)) return CAN_ID_ERROR; /* 29-bit or 11-bit ID */
    if (dlc > 8) return CAN_DLC_ERROR;
    Frame f = { mode, rtr, dlc, { 0 }, id };
    memcpy(f.data, data, dlc);
    for (q = 0; q < PORTS; q++) {
        if (q == p || ports[q].state != OPEN || ports[q].baud != ports[p].baud) continue;
        if (((id ^ ports[q].code) & ~ports[q].mask) != 0) continue; /* a mask bit 1 is "don't care" */
        if (ports[q].count == QUEUE) continue; /* the port's buffer is full: the frame is lost */
        ports[q].queue[(ports[q].first + ports[q].count++) % QUEUE] = f;
    }
    return CAN_OK;
}

int32_t CAN_ReceiveMsgWithOutStruct(uint8_t board, uint8_t port, uint8_t *mode, uint32_t *id, uint8_t *rtr, uint8_t *dlc, uint8_t *data)
{
    int p, ret = find(board, port, &p);
    if (ret) return ret;
    if (ports[p].state != OPEN) return CAN_NOT_OPEN;
    if (ports[p].count == 0) return CAN_NO_MESSAGE;
    Frame *f = &ports[p].queue[ports[p].first];
    ports[p].first = (ports[p].first + 1) % QUEUE;
    ports[p].count--;
    *mode = f->mode;
    *id = f->id;
    *rtr = f->rtr;
    *dlc = f->dlc;
    memcpy(data, f->data, 8); /* the bytes past the DLC are zero */
    return CAN_OK;
}
