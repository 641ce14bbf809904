/*
 * Stand-in for the SPSS I/O library (spssio32), a Windows DLL that cannot be had here.
 * It offers just the entry points that UpgradeSolution1Support.SafeNative.spssio32 calls and
 * writes a real .sav file through ReadStat. The cases are kept in memory and the file is
 * written by spssCloseWrite, since ReadStat needs the number of cases before the first one.
 * Status 0 is success; the other codes are this stand-in's own.
 */
#include <ctype.h>
#include <float.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <readstat.h>

enum {
    OK = 0,
    FILE_NOT_OPENED = 1,
    UNKNOWN_HANDLE = 2,
    INVALID_NAME = 3,
    DUPLICATE_NAME = 4,
    UNKNOWN_VARIABLE = 5,
    WRONG_STATE = 6,
    WRITE_FAILED = 7
};

#define MAX_FILES 16
#define MAX_NAME 64

typedef struct {
    char name[MAX_NAME + 1];
    int type; /* 0 numeric, else the string width */
    char *label;
} variable;

typedef struct {
    double number;
    char *text;
} cell;

typedef struct {
    FILE *out;
    int compression;
    int header_committed;
    variable *variables;
    int variable_count;
    cell *current;
    cell **cases;
    long case_count;
} sav_file;

static sav_file *files[MAX_FILES + 1];

static sav_file *lookup(int handle) {
    return handle >= 1 && handle <= MAX_FILES ? files[handle] : NULL;
}

static char *copy(const char *text) {
    return strdup(text ? text : "");
}

static cell *empty_case(sav_file *file) {
    cell *row = calloc(file->variable_count, sizeof(cell));
    for (int i = 0; i < file->variable_count; i++)
        row[i].number = -DBL_MAX;
    return row;
}

static void free_case(sav_file *file, cell *row) {
    if (!row) return;
    for (int i = 0; i < file->variable_count; i++)
        free(row[i].text);
    free(row);
}

static int find_variable(sav_file *file, const char *name) {
    for (int i = 0; name && i < file->variable_count; i++)
        if (strcasecmp(file->variables[i].name, name) == 0)
            return i;
    return -1;
}

static int valid_name(const char *name) {
    static const char *reserved[] = {"ALL", "AND", "BY", "EQ", "GE", "GT", "LE", "LT", "NE", "NOT", "OR", "TO", "WITH"};
    size_t length = name ? strlen(name) : 0;
    if (length == 0 || length > MAX_NAME || !isalpha((unsigned char)name[0]) || name[length - 1] == '.')
        return 0;
    for (size_t i = 1; i < length; i++)
        if (!isalnum((unsigned char)name[i]) && !strchr("._$#@", name[i]))
            return 0;
    for (size_t i = 0; i < sizeof reserved / sizeof *reserved; i++)
        if (strcasecmp(name, reserved[i]) == 0)
            return 0;
    return 1;
}

static ssize_t write_bytes(const void *bytes, size_t length, void *context) {
    return fwrite(bytes, 1, length, (FILE *)context) == length ? (ssize_t)length : -1;
}

int spssOpenWrite(const char *fileName, int *handle) {
    int free_slot = 1;
    while (free_slot <= MAX_FILES && files[free_slot]) free_slot++;
    if (free_slot > MAX_FILES || !fileName) return FILE_NOT_OPENED;
    FILE *out = fopen(fileName, "wb");
    if (!out) return FILE_NOT_OPENED;
    sav_file *file = calloc(1, sizeof(sav_file));
    file->out = out;
    files[free_slot] = file;
    *handle = free_slot;
    return OK;
}

int spssSetCompression(int handle, int compSwitch) {
    sav_file *file = lookup(handle);
    if (!file) return UNKNOWN_HANDLE;
    file->compression = compSwitch;
    return OK;
}

int spssSetVarName(int handle, const char *varName, int varType) {
    sav_file *file = lookup(handle);
    if (!file) return UNKNOWN_HANDLE;
    if (file->header_committed || varType < 0) return WRONG_STATE;
    if (!valid_name(varName)) return INVALID_NAME;
    if (find_variable(file, varName) >= 0) return DUPLICATE_NAME;
    file->variables = realloc(file->variables, (file->variable_count + 1) * sizeof(variable));
    variable *added = &file->variables[file->variable_count++];
    strcpy(added->name, varName);
    added->type = varType;
    added->label = NULL;
    return OK;
}

int spssSetVarLabel(int handle, const char *varName, const char *varLabel) {
    sav_file *file = lookup(handle);
    if (!file) return UNKNOWN_HANDLE;
    int index = find_variable(file, varName);
    if (index < 0) return UNKNOWN_VARIABLE;
    free(file->variables[index].label);
    file->variables[index].label = copy(varLabel);
    return OK;
}

int spssCommitHeader(int handle) {
    sav_file *file = lookup(handle);
    if (!file) return UNKNOWN_HANDLE;
    if (file->header_committed) return WRONG_STATE;
    file->header_committed = 1;
    file->current = empty_case(file);
    return OK;
}

int spssGetVarHandle(int handle, const char *varName, double *varHandle) {
    sav_file *file = lookup(handle);
    if (!file) return UNKNOWN_HANDLE;
    int index = find_variable(file, varName);
    if (index < 0) return UNKNOWN_VARIABLE;
    *varHandle = index;
    return OK;
}

static cell *target(sav_file *file, double varHandle, int numeric) {
    int index = (int)varHandle;
    if (!file->header_committed || index < 0 || index >= file->variable_count || index != varHandle)
        return NULL;
    if ((file->variables[index].type == 0) != numeric)
        return NULL;
    return &file->current[index];
}

int spssSetValueNumeric(int handle, double varHandle, double value) {
    sav_file *file = lookup(handle);
    if (!file) return UNKNOWN_HANDLE;
    cell *value_cell = target(file, varHandle, 1);
    if (!value_cell) return UNKNOWN_VARIABLE;
    value_cell->number = value;
    return OK;
}

int spssSetValueChar(int handle, double varHandle, const char *value) {
    sav_file *file = lookup(handle);
    if (!file) return UNKNOWN_HANDLE;
    cell *value_cell = target(file, varHandle, 0);
    if (!value_cell) return UNKNOWN_VARIABLE;
    free(value_cell->text);
    value_cell->text = copy(value);
    return OK;
}

int spssCommitCaseRecord(int handle) {
    sav_file *file = lookup(handle);
    if (!file) return UNKNOWN_HANDLE;
    if (!file->header_committed) return WRONG_STATE;
    file->cases = realloc(file->cases, (file->case_count + 1) * sizeof(cell *));
    file->cases[file->case_count++] = file->current;
    file->current = empty_case(file);
    return OK;
}

double spssSysmisVal(void) {
    return -DBL_MAX;
}

static int write_sav(sav_file *file) {
    readstat_writer_t *writer = readstat_writer_init();
    readstat_set_data_writer(writer, write_bytes);
    readstat_writer_set_compression(writer, file->compression ? READSTAT_COMPRESS_ROWS : READSTAT_COMPRESS_NONE);
    readstat_variable_t **columns = calloc(file->variable_count + 1, sizeof(readstat_variable_t *));
    for (int i = 0; i < file->variable_count; i++) {
        variable *v = &file->variables[i];
        columns[i] = readstat_add_variable(writer, v->name, v->type ? READSTAT_TYPE_STRING : READSTAT_TYPE_DOUBLE, v->type);
        if (v->label) readstat_variable_set_label(columns[i], v->label);
    }
    readstat_error_t error = readstat_begin_writing_sav(writer, file->out, file->case_count);
    for (long row = 0; row < file->case_count && error == READSTAT_OK; row++) {
        error = readstat_begin_row(writer);
        for (int i = 0; i < file->variable_count && error == READSTAT_OK; i++) {
            cell *value = &file->cases[row][i];
            if (file->variables[i].type)
                error = readstat_insert_string_value(writer, columns[i], value->text ? value->text : "");
            else if (value->number == -DBL_MAX)
                error = readstat_insert_missing_value(writer, columns[i]);
            else
                error = readstat_insert_double_value(writer, columns[i], value->number);
        }
        if (error == READSTAT_OK) error = readstat_end_row(writer);
    }
    if (error == READSTAT_OK) error = readstat_end_writing(writer);
    readstat_writer_free(writer);
    free(columns);
    return error == READSTAT_OK ? OK : WRITE_FAILED;
}

int spssCloseWrite(int handle) {
    sav_file *file = lookup(handle);
    if (!file) return UNKNOWN_HANDLE;
    int status = file->header_committed ? write_sav(file) : OK;
    if (fclose(file->out) != 0 && status == OK) status = WRITE_FAILED;
    for (long row = 0; row < file->case_count; row++)
        free_case(file, file->cases[row]);
    free_case(file, file->current);
    for (int i = 0; i < file->variable_count; i++)
        free(file->variables[i].label);
    free(file->cases);
    free(file->variables);
    free(file);
    files[handle] = NULL;
    return status;
}
