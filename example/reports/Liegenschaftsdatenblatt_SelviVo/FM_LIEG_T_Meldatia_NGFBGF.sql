-- Report data set (stand-in for the host's report definition): the property; the plug-in fills
-- the net (NGF, NRF) and gross (bgf) floor areas.
select lieg.liegid, '' as ngf, '' as nrf, '' as bgf
from t_liegenschaft lieg
where lieg.liegid = @ids
