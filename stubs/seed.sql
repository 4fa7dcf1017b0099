-- Stand-in data: the hospitals and e-claim settings that the wider hospital system keeps.
INSERT INTO MST_HOSPITAL (MH_CODE, MHC_DESC) VALUES
    ('H01', 'City General Hospital'),
    ('H02', 'Lakeside Medical Centre'),
    ('H03', 'North Valley Clinic');

INSERT INTO ECLAIM_SETTINGS (PARAMID, PARAMVALUE, HO_CODE, PARAMTYPE) VALUES
    ('ERX_URL_H01', 'https://erx.example.org/h01', 'H01', 'ERX'),
    ('ERX_USER_H01', 'cityerx', 'H01', 'ERX'),
    ('EAUTH_URL_H01', 'https://eauth.example.org/h01', 'H01', 'EAUTH'),
    ('ERX_URL_H02', 'https://erx.example.org/h02', 'H02', 'ERX'),
    ('PBM_URL_H02', 'https://pbm.example.org/h02', 'H02', 'PBM');
