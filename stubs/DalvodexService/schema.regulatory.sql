-- Stand-in for the back-end SOAP service DalvodexAMService, which can't be had here.
-- Regulatory work ("Trabajos"): an LPN whose items need inbound works (labelling, health
-- registration ...) gets a work task (a row in tasks, type 'TR') and one line per LPN item and
-- work; iwl_worked turns 'Y' when the worker ticks the work off.
CREATE TABLE inboundwork_tasklines (
    iwl_id          INTEGER PRIMARY KEY,
    iwl_task_id     INTEGER NOT NULL REFERENCES tasks (tsk_id),
    iwl_lpn_id      INTEGER NOT NULL REFERENCES lpns (lpn_id),
    iwl_lpi_id      INTEGER NOT NULL REFERENCES lpn_items (lpi_id),
    iwl_work_name   TEXT NOT NULL,
    iwl_worked      TEXT NOT NULL DEFAULT 'N',   -- 'Y'/'N'
    iwl_modified_by TEXT,
    iwl_modified_on TEXT
);
