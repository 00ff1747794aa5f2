-- Radiology parameters, one row per head office and outlet, and the billing counters of each head office.
CREATE TABLE IF NOT EXISTS RadiologyParameter (
    MH_CODE TEXT NOT NULL,
    RadioOutlet TEXT NOT NULL,
    OrderAcceptenceRequResultEntry TEXT,
    ResultDelimarkingOnResultPrint TEXT,
    ResultVeriRequired TEXT,
    ShowChargesEntryInAppointment TEXT,
    QueryBackDays INTEGER,
    ShowProcedure TEXT,
    ShowDrWise TEXT,
    CallPatient TEXT,
    CallMode TEXT,
    DefaultBillingCounter TEXT,
    AutosaveResultInterval INTEGER,
    PRIMARY KEY (MH_CODE, RadioOutlet)
);

CREATE TABLE IF NOT EXISTS BillingCounter (
    CN_CODE TEXT NOT NULL PRIMARY KEY,
    CNC_DESC TEXT NOT NULL,
    MH_CODE TEXT NOT NULL
);
