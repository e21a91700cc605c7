/* Stand-in for the gauge-control DLL that Form1's title names: a Windows DLL of an outside maker
 * that can't be had here. Built with gcc into a shared library under that DLL's file name, so that
 * Mono loads it for the program's Declare statements. It exports the 29 calls that the program
 * declares and passes each one as a single line to the gauge program (stubs/gauge.py) over the TCP
 * connection that Control_Init opened for the controller index:
 *   GET <key>            answer "0 <text>", or a nonzero code
 *   SET <key>=<text>     answer "0", or a nonzero code
 *   TRIG                 answer "0 <characteristic> <value>" (the oldest triggered value), or nonzero
 * Every value and code comes from the gauge; none is made up here. */
#include <netdb.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/socket.h>
#include <unistd.h>

#define MAX_INDEX 16
#define TEXT_MAX 100   /* Form1 reads text into a StringBuilder of capacity 100 */
#define NOT_CONNECTED -1

static FILE *conns[MAX_INDEX];

static FILE *conn(short index)
{
    return index >= 0 && index < MAX_INDEX ? conns[index] : NULL;
}

/* Sends one request line and reads the answer line back into line; returns the answer's code. */
static short exchange(short index, char *line, size_t size)
{
    FILE *f = conn(index);
    if (!f || send(fileno(f), line, strlen(line), MSG_NOSIGNAL) < 0 || !fgets(line, size, f))
        return NOT_CONNECTED;
    line[strcspn(line, "\n")] = 0;
    return (short)atoi(line);
}

static short get(short index, const char *key, char *text)
{
    char line[512];
    const char *payload;
    short code;
    snprintf(line, sizeof line, "GET %s\n", key);
    code = exchange(index, line, sizeof line);
    if (code == 0) {
        payload = strchr(line, ' ');
        snprintf(text, TEXT_MAX + 1, "%s", payload ? payload + 1 : "");
    }
    return code;
}

static short set(short index, const char *key, const char *text)
{
    char line[512];
    snprintf(line, sizeof line, "SET %s=%s\n", key, text);
    return exchange(index, line, sizeof line);
}

/* Keys of the form "<field> <number>": a characteristic's field, or a register. */
static short get_text(short index, const char *field, short no, char *text)
{
    char key[32];
    snprintf(key, sizeof key, "%s %d", field, no);
    return get(index, key, text);
}

static short set_text(short index, const char *field, short no, const char *text)
{
    char key[32];
    snprintf(key, sizeof key, "%s %d", field, no);
    return set(index, key, text);
}

static short get_double(short index, const char *field, short no, double *value)
{
    char text[TEXT_MAX + 1];
    short code = get_text(index, field, no, text);
    if (code == 0)
        *value = strtod(text, NULL);
    return code;
}

static short get_single(short index, const char *field, short no, float *value)
{
    double d;
    short code = get_double(index, field, no, &d);
    if (code == 0)
        *value = (float)d;
    return code;
}

static short set_double(short index, const char *field, short no, double value)
{
    char text[32];
    snprintf(text, sizeof text, "%.17g", value);
    return set_text(index, field, no, text);
}

static short set_single(short index, const char *field, short no, float value)
{
    char text[32];
    snprintf(text, sizeof text, "%.9g", value);
    return set_text(index, field, no, text);
}

short Control_DeInit(short index)
{
    FILE *f = conn(index);
    if (!f)
        return NOT_CONNECTED;
    fclose(f);
    conns[index] = NULL;
    return 0;
}

/* 2: the host can't be resolved; 1: no connection could be made; 0: connected. */
short Control_Init(short index, const char *host, short port)
{
    struct addrinfo hints = {0}, *addrs, *a;
    char service[8];
    int fd = -1;
    if (index < 0 || index >= MAX_INDEX)
        return NOT_CONNECTED;
    Control_DeInit(index);
    hints.ai_socktype = SOCK_STREAM;
    snprintf(service, sizeof service, "%d", port);
    if (getaddrinfo(host, service, &hints, &addrs) != 0)
        return 2;
    for (a = addrs; a && fd < 0; a = a->ai_next) {
        fd = socket(a->ai_family, a->ai_socktype, a->ai_protocol);
        if (fd >= 0 && connect(fd, a->ai_addr, a->ai_addrlen) != 0) {
            close(fd);
            fd = -1;
        }
    }
    freeaddrinfo(addrs);
    if (fd < 0)
        return 1;
    conns[index] = fdopen(fd, "r");
    return 0;
}

short Control_GetActCharValue(short i, short c, double *v) { return get_double(i, "value", c, v); }
short Control_Get_Nominal(short i, short c, float *v) { return get_single(i, "nominal", c, v); }
short Control_Get_USL(short i, short c, float *v) { return get_single(i, "usl", c, v); }
short Control_Get_UCL(short i, short c, float *v) { return get_single(i, "ucl", c, v); }
short Control_Get_LCL(short i, short c, float *v) { return get_single(i, "lcl", c, v); }
short Control_Get_LSL(short i, short c, float *v) { return get_single(i, "lsl", c, v); }
short Control_Get_Master1(short i, short c, float *v) { return get_single(i, "master1", c, v); }
short Control_Get_Master2(short i, short c, float *v) { return get_single(i, "master2", c, v); }
short Control_GetRegister(short i, short r, double *v) { return get_double(i, "register", r, v); }

short Control_Set_Nominal(short i, short c, float v) { return set_single(i, "nominal", c, v); }
short Control_Set_USL(short i, short c, float v) { return set_single(i, "usl", c, v); }
short Control_Set_UCL(short i, short c, float v) { return set_single(i, "ucl", c, v); }
short Control_Set_LCL(short i, short c, float v) { return set_single(i, "lcl", c, v); }
short Control_Set_LSL(short i, short c, float v) { return set_single(i, "lsl", c, v); }
short Control_Set_Master1(short i, short c, float v) { return set_single(i, "master1", c, v); }
short Control_Set_Master2(short i, short c, float v) { return set_single(i, "master2", c, v); }
short Control_SetRegister(short i, short r, double v) { return set_double(i, "register", r, v); }

short Control_Get_CharUnit(short i, short c, char *text) { return get_text(i, "unit", c, text); }
short Control_Get_CharName(short i, short c, char *text) { return get_text(i, "name", c, text); }
short Control_Set_CharUnit(short i, short c, const char *text) { return set_text(i, "unit", c, text); }

short Control_Read_RIDataSet(short i, short dataset, short sub, char *text)
{
    char key[32];
    snprintf(key, sizeof key, "ri %d %d", dataset, sub);
    return get(i, key, text);
}

short Control_Set_RIDataSet(short i, short dataset, short sub, const char *text)
{
    char key[32];
    snprintf(key, sizeof key, "ri %d %d", dataset, sub);
    return set(i, key, text);
}

short Control_Get_ActTestOrder(short i, char *text) { return get(i, "order", text); }
short Control_Get_ActTestScheme(short i, char *text) { return get(i, "scheme", text); }
short Control_Get_ActTestStep(short i, char *text) { return get(i, "step", text); }
short Control_ChangeTestOrder(short i, const char *text) { return set(i, "order", text); }

short Control_Get_GTrigVal(short i, short *c, double *v)
{
    char line[512] = "TRIG\n";
    short code = exchange(i, line, sizeof line);
    if (code == 0)
        sscanf(line, "%*d %hd %lf", c, v);
    return code;
}
