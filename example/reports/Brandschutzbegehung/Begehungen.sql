-- Report data set (stand-in for the host's report definition): the property's fire-safety walks
-- with the PNRs of their assessors and their dates (yyyyMMdd); the plug-in turns both into text.
select beg.liegid, beg.bs_bewertersb, beg.bs_bewertungsbdate, beg.bs_bewerterbfw, beg.bs_bewertungbfwdate,
       beg.bs_bewerterom, beg.bs_bewertungomdate
from t_brandschutz_begehung beg
where beg.liegid = @ids
order by beg.bs_bewertungsbdate
