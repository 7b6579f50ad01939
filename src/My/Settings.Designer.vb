Namespace My
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "16.5.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(sender As Global.System.Object, e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property key() As String
            Get
                Return CType(Me("key"),String)
            End Get
            Set
                Me("key") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property subfolders() As Boolean
            Get
                Return CType(Me("subfolders"),Boolean)
            End Get
            Set
                Me("subfolders") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sys() As Boolean
            Get
                Return CType(Me("sys"),Boolean)
            End Get
            Set
                Me("sys") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property hidden() As Boolean
            Get
                Return CType(Me("hidden"),Boolean)
            End Get
            Set
                Me("hidden") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property exclude() As String
            Get
                Return CType(Me("exclude"),String)
            End Get
            Set
                Me("exclude") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property upgraded() As Boolean
            Get
                Return CType(Me("upgraded"),Boolean)
            End Get
            Set
                Me("upgraded") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property lang() As String
            Get
                Return CType(Me("lang"),String)
            End Get
            Set
                Me("lang") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property full() As Boolean
            Get
                Return CType(Me("full"),Boolean)
            End Get
            Set
                Me("full") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property basesize() As Integer
            Get
                Return CType(Me("basesize"),Integer)
            End Get
            Set
                Me("basesize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property smart() As Boolean
            Get
                Return CType(Me("smart"),Boolean)
            End Get
            Set
                Me("smart") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property path() As String
            Get
                Return CType(Me("path"),String)
            End Get
            Set
                Me("path") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property created() As String
            Get
                Return CType(Me("created"),String)
            End Get
            Set
                Me("created") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property name() As String
            Get
                Return CType(Me("name"),String)
            End Get
            Set
                Me("name") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property keepempty() As Boolean
            Get
                Return CType(Me("keepempty"),Boolean)
            End Get
            Set
                Me("keepempty") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property sel_res() As String
            Get
                Return CType(Me("sel_res"),String)
            End Get
            Set
                Me("sel_res") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property sel_size() As String
            Get
                Return CType(Me("sel_size"),String)
            End Get
            Set
                Me("sel_size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property sel_type() As String
            Get
                Return CType(Me("sel_type"),String)
            End Get
            Set
                Me("sel_type") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/?source=d2fp-ui")>  _
        Public Property u_company() As String
            Get
                Return CType(Me("u_company"),String)
            End Get
            Set
                Me("u_company") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/duplicate-file-finder-plus.htm?source=ui")>  _
        Public Property u_home() As String
            Get
                Return CType(Me("u_home"),String)
            End Get
            Set
                Me("u_home") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/contact.htm?selectedTab=key")>  _
        Public Property u_key() As String
            Get
                Return CType(Me("u_key"),String)
            End Get
            Set
                Me("u_key") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/duplicate-file-finder-plus.htm?selectedTab=updates")>  _
        Public Property u_updates() As String
            Get
                Return CType(Me("u_updates"),String)
            End Get
            Set
                Me("u_updates") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/support.htm")>  _
        Public Property u_support() As String
            Get
                Return CType(Me("u_support"),String)
            End Get
            Set
                Me("u_support") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/?source=d2fp-ui")>  _
        Public Property u_solution() As String
            Get
                Return CType(Me("u_solution"),String)
            End Get
            Set
                Me("u_solution") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/translate.htm")>  _
        Public Property u_translate() As String
            Get
                Return CType(Me("u_translate"),String)
            End Get
            Set
                Me("u_translate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/duplicate-file-finder-plus.htm?selectedTab=usage")>  _
        Public Property u_usage() As String
            Get
                Return CType(Me("u_usage"),String)
            End Get
            Set
                Me("u_usage") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/duplicate-file-finder-plus.htm?selectedTab=recommend")>  _
        Public Property u_recommend() As String
            Get
                Return CType(Me("u_recommend"),String)
            End Get
            Set
                Me("u_recommend") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.facebook.com/ExampleProductPage")>  _
        Public Property u_facebook() As String
            Get
                Return CType(Me("u_facebook"),String)
            End Get
            Set
                Me("u_facebook") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://twitter.com/ExampleProduct")>  _
        Public Property u_twitter() As String
            Get
                Return CType(Me("u_twitter"),String)
            End Get
            Set
                Me("u_twitter") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://youtu.be/EXAMPLE_VIDEO")>  _
        Public Property u_ytb() As String
            Get
                Return CType(Me("u_ytb"),String)
            End Get
            Set
                Me("u_ytb") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/order-d2fp.htm?source=ui")>  _
        Public Property u_order() As String
            Get
                Return CType(Me("u_order"),String)
            End Get
            Set
                Me("u_order") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/f/duplicate-file-finder-plus.zip")>  _
        Public Property u_installer() As String
            Get
                Return CType(Me("u_installer"),String)
            End Get
            Set
                Me("u_installer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://www.product.example/latestver-p.txt")>  _
        Public Property u_ver() As String
            Get
                Return CType(Me("u_ver"),String)
            End Get
            Set
                Me("u_ver") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute(".669.3ga.4mp.5xb.5xe.5xs.8svx.a2b.a2i.a2m.aa.aa3.aac.aax.ab.abc.abm.ac3.acd.acd-bak.acd-zip.acm"& _ 
            ".acp.act.adg.adt.adts.adv.afc.agm.agr.aif.aifc.aiff.aimppl.akp.alc.all.als.amf."& _ 
            "amr.ams.amxd.amz.ang.aob.ape.apl.aria.ariax.asd.at3.au.aud.aup.avastsounds.ay.b"& _ 
            "4s.band.bap.bdd.bidule.bnk.brstm.bun.bwf.bwg.bww.caf.caff.cda.cdda.cdlx.cdo.cdr"& _ 
            ".cel.cfa.cgrp.cidb.ckb.ckf.conform.copy.cpr.cpt.csh.cts.cwb.cwp.cws.cwt.dcf.dcm"& _ 
            ".dct.dewf.df2.dfc.dff.dig.dls.dm.dmc.dmf.dmsa.dmse.dra.drg.ds.ds2.dsf.dsm.dss.d"& _ 
            "tm.dts.dtshd.dvf.dwd.efa.efk.efq.efs.efv.emd.emp.emx.esps.expressionmap.exs.f2r"& _ 
            ".f32.f3r.f4a.f64.fdp.fev.flac.flm.flp.fpa.frg.fsb.fsc.fsm.ftm.ftmx.fzf.fzv.g721"& _ 
            ".g723.g726.gbproj.gbs.gig.gp5.gpbank.gpk.gpx.groove.gsf.gsflib.gsm.h0.h4b.h5b.h"& _ 
            "5e.h5s.hbe.hca.hdp.hsb.iaa.ics.iff.igp.igr.ins.isma.iti.itls.its.jam.jspf.k26.k"& _ 
            "ar.kfn.kmp.koz.kpl.krz.ksc.ksf.kt3.l.la.lof.logic.logicx.lso.lwv.m3u.m3u8.m4a.m"& _ 
            "4b.m4p.m4r.m5p.ma1.mbr.mdc.mdr.med.mgv.mid.midi.minigsf.minipsf.minipsf2.miniu"& _ 
            "sf.mka.mmf.mmlp.mmm.mmp.mmpz.mo3.mod.mogg.mp2.mp3.mpa.mpc.mpdp.mpga.mpu.mscx.ms"& _ 
            "cz.msmpl_bank.msv.mt2.mte.mtf.mti.mtm.mtp.mts.mui.mus.musx.mux.mx3.mx4.mx5.mx5t"& _ 
            "emplate.mxl.mxmf.myr.narrative.nbs.ncw.nkb.nkc.nki.nkm.nks.nkx.nml.nmsv.note.np"& _ 
            "l.nra.nrt.nsa.nsfe.ntn.nvf.nwc.obw.odm.ofr.oga.ogg.okt.oma.omf.omg.omx.opus.ots"& _ 
            ".ove.ovw.pac.pandora.pbf.pca.pcast.pcg.peak.pek.pho.phy.pk.pkf.pla.ply.pna.pno."& _ 
            "ppc.ppcx.prg.psf.psf1.psf2.psm.psy.ptcop.ptf.ptm.pts.ptt.ptx.ptxt.pvc.q1.qcp.r1"& _ 
            "m.ra.ram.raw.rax.rbs.rcy.rex.rfl.rgrp.rip.rmi.rmj.rmx.rng.rns.rol.rsn.rso.rta.r"& _ 
            "ti.rts.rvx.rx2.s3i.s3m.s3z.saf.sap.sbg.sbi.sbk.sc2.scs11.sd.sd2.sd2f.sdat.sds.s"& _ 
            "dt.seq.ses.sesx.sf2.sfap0.sfk.sfl.sfpack.sfs.sfz.sgp.shn.sib.slp.slx.sma.smf.sm"& _ 
            "p.smpx.snd.sng.sngx.sns.song.sou.sph.sppack.sprg.sseq.ssm.ssnd.stap.stm.stx.sty"& _ 
            ".svd.svx.swa.sxt.syh.syn.syw.syx.tak.td0.tg.toc.trak.tta.txw.u.uax.ult.uni.usf.u"& _ 
            "sflib.ust.uw.uwf.vag.vap.vb.vc3.vdj.vgm.vgz.vip.vlc.vmd.vmf.vmo.voc.vox.voxal.v"& _ 
            "pl.vpm.vpr.vpw.vqf.vrf.vsq.vsqx.vtx.vyf.w01.w64.wav.wave.wax.wem.wfb.wfd.wfm.wf"& _ 
            "p.wma.wow.wpk.wpp.wproj.wrk.wtpl.wtpt.wus.wut.wv.wvc.wve.wwu.xa.xfs.xm.xmf.xmu"& _ 
            ".xrns.xsp.xspf.yookoo.zpa.zpl.zvd.")>  _
        Public Property audio_types() As String
            Get
                Return CType(Me("audio_types"),String)
            End Get
            Set
                Me("audio_types") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute(".264.787.890.3g2.3gp.3gp2.3gpp.3gpp2.3mm.3p2.60d.aaf.aec.aecap.aegraphic.aep.aepx.aet."& _ 
            "aetx.ajp.ale.am.amc.amv.amx.anim.anx.aqt.arcut.arf.asf.asx.av.av3.avb.avc.avchd"& _ 
            ".avd.ave.avi.avm.avp.avr.avs.avv.awlive.axm.axv.bdm.bdmv.bdt2.bdt3.bik.bik2.bin"& _ 
            ".bix.bk2.blz.bmc.bmk.bnp.box.bs4.bsf.bu.bvr.byu.camproj.camrec.camv.ced.cel.cin"& _ 
            "e.cip.clk.clpi.cme.cmmp.cmmtpl.cmproj.cmrec.cmv.cpi.cpvc.crec.cst.cvc.cx3.d2v.d"& _ 
            "3v.dad.dash.dat.dav.db2.dce.dck.dcr.ddat.dif.dir.divx.dlx.dmb.dmsd.dmsd3d.dmsm."& _ 
            "dmsm3d.dmss.dmx.dnc.dpa.dpg.dream.dsy.dv.dv4.dv-avi.dvdmedia.dvr.dvr-ms.dvx.dxr"& _ 
            ".dzm.dzp.dzt.edl.evo.exo.exp.eye.eyetv.ezt.f4f.f4m.f4p.f4v.fbr.fbz.fcarch.fcp.f"& _ 
            "cproject.ffd.ffm.flc.flh.fli.flic.flv.flx.fpdx.ftc.fvt.g2m.g64.g64x.gcs.gfp.gifv"& _ 
            ".gl.gom.grasp.gts.gvi.gvp.gxf.h264.hdmov.hdv.hevc.hkm.ifo.imovielibrary.imoviem"& _ 
            "obile.imovieproj.imovieproject.inp.insv.int.ircp.irf.ism.ismc.ismclip.ismv.iva."& _ 
            "ivf.ivr.ivs.izz.izzy.jdr.jmv.jnr.jss.jts.jtv.k3g.kdenlive.kmv.ktn.lrec.lrv.lsf."& _ 
            "lsx.lvix.m15.m1pg.m1v.m21.m2a.m2p.m2t.m2ts.m2v.m4e.m4u.m4v.m75.mani.meta.mgv.mj"& _ 
            "2.mjp.mjpeg.mjpg.mk3d.mkv.mmv.mnv.mob.mod.modd.moff.moi.moov.mov.movie.mp21.mp2"& _ 
            "v.mp4.infovid.mp4v.mpe.mpeg.mpeg1.mpeg2.mpeg4.mpf.mpg.mpg2.mpg4.mpgindex.mpl.mpl"& _ 
            "s.mproj.mpsub.mpv.mpv2.mqv.msdvd.mse.msh.mswmm.mt2s.mts.mtv.mvb.mvc.mvd.mve.mve"& _ 
            "x.mvp.mvy.mxf.mxv.mys.n3r.ncor.nfv.nsv.ntp.nut.nuv.nvc.ogm.ogv.ogx.orv.osp.otrk"& _ 
            "ey.pac.par.pds.pgi.photoshow.piv.pjs.playlist.plproj.pmf.pmv.pns.ppj.prel.pro.p"& _ 
            "ro4dvd.pro5dvd.proqc.prproj.prtl.psb.psh.pssd.psv.pva.pvr.pxv.pz.qsv.qt.qtch.qt"& _ 
            "index.qtl.qtm.qtz.r3d.ravi.rcd.rcproject.rcrec.rcut.rdb.rec.rm.rmd.rmp.rms.rmv."& _ 
            "rmvb.roq.rp.rsx.rts.rum.rv.rvid.rvl.san.sbk.sbt.sbz.scc.scm.scn.screenflow.sdv.s"& _ 
            "ec.sedprj.seq.ser.sfd.sfera.sfvidcap.siv.smi.smil.smk.sml.smv.snagproj.spl.sqz."& _ 
            "srt.ssf.ssm.stl.str.stx.svi.swf.swi.swt.tda3mt.tdt.tdx.theater.thp.tid.tivo.tix."& _ 
            "tod.tp.tp0.tpd.tpr.trec.trp.ts.tsp.tsv.ttxt.tvlayer.tvrecording.tvs.tvshow.usf."& _ 
            "usm.v264.vbc.vc1.vcpf.vcr.vcv.vdo.vdr.vdx.veg.vem.vep.vf.vft.vfw.vfz.vgz.vid.vid"& _ 
            "eo.viewlet.viv.vivo.vix.vlab.vmlf.vmlt.vob.vp3.vp6.vp7.vpj.vr.vro.vs4.vse.vsh.vs"& _ 
            "p.vtt.w32.wcp.webm.wfsp.wgi.wlmp.wm.wmd.wmmp.wmv.wmx.wot.wp3.wpl.wsve.wtv.wvm.w"& _ 
            "vx.wxp.xej.xel.xesc.xfl.xlmv.xmv.xvid.y4m.yog.yuv.zeg.zm1.zm2.zm3.zmv.")>  _
        Public Property video_types() As String
            Get
                Return CType(Me("video_types"),String)
            End Get
            Set
                Me("video_types") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute(".001.2bp.360.3d.3d2.3d4.3da.3dc.3df.3dl.3dm.3dmf.3dmk.3don.3dp.3ds.3dv.3dw.3dx.3dxml"& _ 
            ".3fr.3mf.411.73i.8ca.8ci.8pbs.8xi.a2c.a3d.a8s.abc.abm.ac5.ac6.accountpicture-ms."& _ 
            "acorn.acr.act.adc.af2.af3.afdesign.afphoto.afx.agif.agp.ai.aic.ais.albm.album.a"& _ 
            "mdn.amf.an8.ani.anim.animset.animset_ingame.anm.aof.aoi.apd.apm.apng.aps.apx.ar"& _ 
            "i.arr.art.artb.artwork.arw.asat.ase.aseprite.asy.atf.atl.atm.avatar.avb.awd.awg"& _ 
            ".b3d.bay.bio.bip.bld.blend.blk.blkrt.blz.bm2.bmc.bmf.bmp.bmq.bmx.bmz.bpg.br3.br"& _ 
            "4.br5.br6.br7.brg.brk.brn.bro.brt.bsk.bss.bti.bto.bvh.bw.c3d.c3z.c4.c4d.caf.cag"& _ 
            ".cal.cals.cam.can.cas.ccb.ccp.ccx.cd5.cdc.cdd.cddz.cdg.cdlx.cdmm.cdmt.cdmtz.cdm"& _ 
            "z.cdr.cdrapp.cds.cdsx.cdt.cdtx.cdx.ce.cfg.cg.cg3.cga.cgfx.cgm.chr.chrparams.cid"& _ 
            ".cil.cimg.cin.cit.clarify.clip.cm2.cmf.cmod.cmr.cms.cmx.cmz.cnv.colz.cor.cpbitm"& _ 
            "ap.cpc.cpd.cpg.cps.cpt.cpx.cpy.cr2.cr3.crf.crw.crz.cs1.csd.csf.csm.cso.csy.ct.cu"& _ 
            "r.cut.cv5.cvg.cvi.cvs.cvx.cwt.cxf.cxi.d3d.dae.daz.dbc.dbl.dbm.dbs.dc2.dcm.dcr.d"& _ 
            "cs.dcx.ddb.ddd.ddrw.dds.ddt.ded.des.design.dff.dfs.dgt.dhs.dia.dib.dic.dicom.di"& _ 
            "f.dimax.djv.djvu.dm3.dmc.dmi.dn.dng.dpp.dpr.dpx.drawing.drawit.drf.drw.drz.ds.ds"& _ 
            "a.dsb.dsd.dse.dsf.dsg.dsi.dso.dsv.dt2.dtw.duf.dvl.dwf.dxb.e57.ecw.egc.egg.eip.e"& _ 
            "mf.emz.ep.epp.eps.epsf.erf.esc.exp.exr.ezdraw.f3d.fac.face.facefx.facefx_ingame"& _ 
            ".fal.fax.fbm.fbx.fc2.fcp.fcz.fff.fg.fh10.fh11.fh3.fh4.fh5.fh6.fh7.fh8.fh9.fhd.f"& _ 
            "if.fig.fil.fits.flif.flt.fmv.fnc.fp.fp3.fpe.fpf.fpg.fpj.fpos.fppx.fpx.frm.fry.f"& _ 
            "s.fsh.fsq.ft10.ft11.ft7.ft8.ft9.ftn.fun.fuse.fx.fxa.fxg.fxl.fxm.fxs.fxt.g3.gbr."& _ 
            "gcdp.gdraw.gem.geo.gfb.gfie.ggr.gif.gih.gim.gks.glb.glf.glm.glox.gls.gltf.gmbck."& _ 
            "gmf.gmmod.gmspr.gmt.gp4.gpd.graffle.grn.gro.grob.gry.gsd.gstencil.gtemplate.gvde"& _ 
            "sign.hd2.hdp.hdr.hdrp.hdz.heic.heif.hf.hgl.hip.hipnc.hlsl.hpg.hpgl.hpi.hpl.hr.hr"& _ 
            "2.hrf.hrz.hvif.hxn.i3d.ic1.ic2.ic3.ica.icb.icl.icn.icns.ico.icon.iconpackage.icp"& _ 
            "r.idea.ifc.iges.igi.igm.igs.igt.igx.iiq.ik.ilbm.imd.img.imj.info.ink.insp.int.ip"& _ 
            "hotoproject.ipick.iptheme.ipx.irr.irrmesh.itc2.ithmb.iv.ive.ivr.ivue.iwi.j.j2c.j"& _ 
            "2k.j3o.j6i.jas.jb2.jbf.jbg.jbig.jbig2.jbmp.jbr.jfi.jfif.jia.jif.jiff.jng.jp2.jpc"& _ 
            ".jpd.jpe.jpeg.jpf.jpg.jpg2.jpg-large.jps.jpx.jsl.jtf.jwl.jxr.k25.kdc.kdi.kdk.kfm"& _ 
            ".kfx.kic.kmc.kmcobj.kodak.kpg.kra.ktz.lb.lbm.ldm.lif.lip.ljp.llm.lmk.lnd.lp.lps."& _ 
            "lrpreview.lt2.ltz.lwo.lws.lxf.lxo.lzp.m3.m3d.ma.mac.makerbot.mat.max.maxc.mb.mbm"& _ 
            ".mc5.mc6.mcs.mcz.md5anim.md5camera.md5mesh.mdd.mdl.mdp.mdx.meb.mef.mesh.met.mfw"& _ 
            ".mgc.mgcb.mgf.mgmf.mgmt.mgmx.mgs.mgtx.mic.miff.mip.mipmaps.mix.mmat.mng.mnm.mnr"& _ 
            ".mos.mot.mp.mpf.mpj.mpo.mqo.mrb.mrml.mrw.mrxs.ms3d.msh.msk.msp.mtl.mtx.mtz.mu.m"& _ 
            "ud.mvg.mxi.mxm.mxs.myl.n2.n3d.nap.ncd.ncr.nct.nef.neo.nff.nif.nlm.nm.nol.nrw.ns"& _ 
            "bta.nwm.obj.obp.obz.oc3.oc4.oc5.oci.oct.odg.odi.off.ogf.ol.omf.oplc.ora.orf.ota"& _ 
            ".otb.otg.oti.ovp.ovr.ozb.ozj.ozt.p21.p2z.p3d.p3l.p3m.p3r.p4d.p5d.pac.pal.pano.p"& _ 
            "ap.par.pat.pbm.pc1.pc2.pc3.pcd.pcs.pct.pcx.pd.pdd.pdn.pe4.pef.pen.pfd.pfi.pfr.pf"& _ 
            "v.pgal.pgf.pgm.phy.pi1.pi2.pi3.pi4.pi5.pi6.pic.picnc.pict.pictclipping.pigm.pigs"& _ 
            ".piskel.pix.pixadex.pixela.pjp.pjpeg.pjpg.pkg.pl.pl0.pl1.pl2.plt.ply.pm.pm3.pmd."& _ 
            "pmg.pmx.pnc.png.pni.pnm.pns.pnt.pntg.pobj.pop.pov.pp2.pp4.pp5.ppf.ppm.ppz.prc.p"& _ 
            "refab.primitives.primitives_processed.prm.pro.prv.prw.ps.psa.psb.psd.psdc.psdx.p"& _ 
            "se.psf.psid.psk.psp.pspbrush.pspimage.ptex.ptg.ptk.pts.ptx.puppet.pvr.pwp.pws.px"& _ 
            ".pxd.pxicon.pxm.pxr.pyxel.pz2.pz3.pza.pzp.pzs.pzz.qc.qcc.qif.qmg.qti.qtif.r3d.ra"& _ 
            "d.raf.ras.raw.ray.rcl.rcs.rcu.rdl.rds.rft.rgb.rgba.rgf.ric.rif.riff.rig.rix.rle."& _ 
            "rli.rpf.rri.rs.rsb.rsr.rtl.rvg.rw2.rwl.rwz.s.s2mv.s3g.sai.sar.sbp.sbsar.sc4model"& _ 
            ".scg.sci.scn.scp.sct.scu.scv.sda.sdb.sdr.sep.session.sfc.sff.sfw.sgd.sgi.sgn.sh3"& _ 
            "d.sh3f.shg.shp.si.sid.sig.sim.sis.sk1.sk2.sketch.sketchpad.skitch.skl.skm.skp.sk"& _ 
            "ypeemoticonset.sld.slddrt.sm.smd.smf.smp.snagitstamps.snagstyles.sob.spa.spc.spe"& _ 
            ".sph.spiff.spj.spp.spr.sprite.sprite2.spu.sr.sr2.srf.srw.ssk.stc.std.ste.step.st"& _ 
            "ex.stn.sto.stp.sumo.sun.suniff.sup.sva.svf.svg.svgz.svm.sxd.t2b.t2k.t3d.taac.tar"& _ 
            "ga.tb0.tbn.tcn.tddd.tex.texture.tfc.tg4.tga.tgo.thing.thl.thm.thumb.tif.tiff.tjp"& _ 
            ".tlc.tm2.tmd.tme.tmo.tn.tn1.tn2.tn3.tne.tny.tpf.tpi.tpl.tps.tri.trif.truck.ts1.t"& _ 
            "sr.tub.tvm.u.u3d.ufo.ufr.uga.ugoira.ums.upf.urt.usertile-ms.v.v3d.v3o.v3v.vac.v"& _ 
            "br.vda.vec.veg.vert.vff.vic.vicar.viff.visual.visual_processed.vmd.vml.vmo.vna."& _ 
            "vob.vox.vp.vpd.vpe.vrimg.vrl.vrphoto.vs.vsd.vsdm.vsdx.vsh.vso.vss.vst.vstm.vstx"& _ 
            ".vtx.vue.vvd.w3d.wb0.wb1.wb2.wbc.wbd.wbm.wbmp.wbp.wbz.wdp.webp.wft.wi.wic.wmf.w"& _ 
            "mp.wmz.wow.wpb.wpe.wpg.wpi.wrl.wrp.wrz.wvl.x.x3d.x3f.x3g.xaf.xar.xbm.xcf.xmf.x"& _ 
            "mm.xmmap.xof.xpm.xpr.xrf.xsf.xsi.xv0.xwd.y.yal.yaodl.ydl.ydr.ysp.yuv.z3d.zgm.zi"& _ 
            "f.zt.zvi.")>  _
        Public Property image_types() As String
            Get
                Return CType(Me("image_types"),String)
            End Get
            Set
                Me("image_types") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("._doc._docx._xls._xlsx.123.12m.1st.3dr.4dv.4ui.602.aam.ab3.abcd.abp.abw.aby.acc.acs"& _ 
            "m.act.adb.adcp.adf.adoc.adt.adx.aep.afp.aft.aifb.aim.ald.ali.anh.anme.ans.antmp"& _ 
            "l.ao.ap.apkg.apnx.apt.article.asc.ascii.ase.ast.aty.av.ava.avery.aw.awp.aws.aw"& _ 
            "t.aww.azw.azw1.azw3.azw4.bad.bbs.bcf.bci.bcm.bcp.bdic.bdp.bdr.bean.bgl.bgt.bib."& _ 
            "bibtex.bin.biz.bjo.bk.bkk.bks.blb.bld.blg.blk.bml.bmml.bna.boc.book.booktemplate"& _ 
            ".box.bpf.bpnueb.bro.brw.brx.btd.btm.btw.bvp.bzabw.cadoc.caj.cal.calca.cap.capt.c"& _ 
            "bc.cbf.cd2.cdf.cdml.cdoc.cdx.ceb.cebx.cedprj.cel.cell.celtx.ch3.chai.chait.chars"& _ 
            "et.chord.ckt.cl2arc.cl2doc.cl2lyt.cl2tpl.cld.clkb.clkbd.clkc.clkd.clm.clp.clt.c"& _ 
            "ma.cna.cndx.cnm.cod.comic.comicdoc.comiclife.compositiontemplate.consis.contact"& _ 
            ".cov.cpe.cph.cpy.crtr.crtx.crwl.csa.csd.cst.csv.ctf.cub.cvd.cvn.cvw.cw.cws.cwt.c"& _ 
            "yi.dal.dam.das.dat.dbd.dca.dcf.dcm.dcmd.dcx.ddc.ddcx.de.def.del.dex.dfg.dfproj"& _ 
            ".dfti.dgs.dif.dii.dis.diz.dm2.dmsp.dmtemplate.dne.dnl.doc.dockzip.docm.docx.doc"& _ 
            "xml.docz.dot.dotm.dotx.dox.dpd.dra.drl.drmx.drmz.dropbox.dsb.dsc.dsy.dsz.dtl.dt"& _ 
            "p.dtx.dvdproj.dvi.dvo.dwd.dwdoc.dwi.dx.dxb.dxp.ea.eal.ebk.ebuild.eddx.edi.edn.e"& _ 
            "drwx.edx.edxz.efx.egp.eio.eit.el4.elp.emb.emf.eml.emlx.emlxpart.emulecollection."& _ 
            "enc.enex.enl.env.epp.epub.epw.er1.err.ess.esx.etd.etf.etx.euc.ev.exif.exp.exx.fa"& _ 
            "dein.faq.fax.fb2.fbl.fcdt.fcf.fcpevent.fcs.fd2.fdb.fdd.fdf.fdr.fds.fdt.fdx.fdxt"& _ 
            ".fey.fft.ffwp.fgc.fgs.fhc.fil.fkb.flb.flo.flowchart.flp.flr.flw.fm.fmat.fmc.fob"& _ 
            ".fods.fodt.folio.fop.form.fountain.fox.fp.fp3.fpe.fpsl.fpt.fr3.frdoc.frf.fro.fr"& _ 
            "t.fsc.fsd.ftw.fwdn.fxm.fxp.gan.gbr.gc.gcw.gde.gdoc.gdocx.gdt.ged.gedcom.gem.ggb"& _ 
            ".gmd.gnm.gno.gnumeric.gofin.gpd.gpi.gpn.grade.grf.grk.grr.grv.gs.gsd.gsheet.gsli"& _ 
            "des.gsp.gthr.gtp.gv.gwb.gwk.h12.h13.h17.han.hbk.hcdt.hcr.hcu.hda.hdf.hfd.hft.hh"& _ 
            "t.hl.hmk.hml.hpd.hpt.hs.hst.html0.htmlz.htxt.htz4.htz5.hwdt.hwp.hyv.hz.i5z.iba.i"& _ 
            "books.icap.icml.icmt.id2.idap.idml.idms.idpk.idx.ifd.igc.ii.iif.iil.ildoc.ima.im"& _ 
            "m.imp.imt.imtx.imx.in.incd.inct.incx.ind.indb.indd.indl.indp.inds.indt.infopathx"& _ 
            "ml.ink.inlx.inp.inx.ip.ipf.ipspot.isale.isaletemplate.isallic.isd.isf.itl.itm.it"& _ 
            "msp.itx.ivt.ixb.jarvis.jdb.jef.jis.jmp.jnp.jnt.joboptions.joe.jp1.jph.jrprint.jr"& _ 
            "tf.jsd.jtd.jtp.jtx.jwc.jwpub.kap.kdc.kes.key.keychain.kfx.kid.kismac.klg.knt.kon"& _ 
            ".koob.kpf.kpp.kpr.kpx.kpz.kth.kwd.l6t.lab.latex.lbl.lbt.lcm.ldif.lgh.lgi.lib.lis"& _ 
            ".lit.livereg.liveupdate.lix.lld.lma.lms.lmx.lnt.log.lp2.lp7.lpdf.lrf.lrs.lrx.lsc"& _ 
            ".lsf.lsl.lst.ltf.ltr.ltx.lue.luf.lvm.lwp.lxfml.lyt.lyx.m.mai.mailstationery.man.m"& _ 
            "ar.mars.mart.mat.max.mbbk.mbg.mbox.mbp.mbx.mcd.mcdx.mcsp.mcsx.mcw.md.mdc.mdf.md"& _ 
            "i.mdj.mdl.mdm.mdsx.mdx.me.mell.mellel.menc.met.mex.mfo.mfp.mft.mga.mif.min.mjk.m"& _ 
            "ls.mmap.mmc.mmf.mml.mmp.mnc.mno.mnt.mobi.moho.mosaic.mox.mph.mpkt.mpp.mpx.mrg.m"& _ 
            "sg.mtc.mth.mtw.mvd.mvdx.mvtx.mw.mwd.mwf.mwl.mwp.mws.myi.nb.nbp.ncorx.ncss.ncx.nd"& _ 
            "k.ndoc.ndx.net.nfo.ngloss.nitf.njx.nmbtemplate.not.note.notebook.notes.now.np.np"& _ 
            "l.npp.npt.nrl.nud.numbers.numbers-tef.nva.nwctxt.nwm.nwp.obj.ocr.odif.odm.odo.od"& _ 
            "p.ods.odt.odx.oeaccount.oeb.oebzip.ofc.ofl.oft.ofx.ogw.ogwu.ola.omp.ond.one.oo3"& _ 
            ".oo3template.opd.opeico.openbsd.opf.opju.opx.orb.ort.otln.otp.ots.ott.out.ova.ov"& _ 
            "f.oxps.p65.p7s.pa.paf.pages.pages-tef.pcapng.pcb.pcl.pcr.pct.pd4.pd5.pdas.pdb.pd"& _ 
            "e.pder.pdf.pdf-1.pdfxml.pdg.pdh.pdm.pdp.pdpcmd.pdr.pds.pdw.pdwr.pdx.pdz.pef.pex"& _ 
            ".pfc.pff.pfl.pfx.pgs.phb.phl.phm.photoslibrary.pj2.pjm.pka.pkb.pkh.pks.pkt.plain"& _ 
            ".plantuml.plw.pm4.pm5.pm6.pmd.pmdx.pml.pmlz.pmo.pmv.pmvx.pmx.pnh.pobi.pod.poi.po"& _ 
            "tm.potx.ppf.ppp.pps.ppsm.ppsx.ppt.pptm.pptx.ppx.prc.prdx.prj.prn.pro6plx.prs.prt"& _ 
            ".psg.psproj.psr.pst.psw.ptb.ptf.ptn.ptx.ptz.pu.pub.publication.pvj.pvm.pwd.pwdp."& _ 
            "pwdpl.pwi.pwr.pwt.pxf.pxl.pzf.pzfx.q08.q09.q3c.qb2009.qb2011.qb2012.qb2013.qb201"& _ 
            "4.qb2017.qbw.qdf.qdl.qfx.qif.qmbl.qmk.qmtf.qpb.qpf.qpt.qpw.qrp.quicken2015.quick"& _ 
            "en2017.quickendata.quid.qvw.qxb.qxd.qxp.qxt.rad.ral.rap.rb4.rbt.rcg.rdb.rdf.read"& _ 
            "me.rels.ret.rfa.rfd.rfo.rft.rgo.ris.rlf.rmr.rnq.roadtrip.rod.rodz.rou.rox.rp.rpc"& _ 
            ".rpp.rpt.rptr.rpx.rsc.rsm.rst.rsv.rtd.rte.rtf.rtfd.rtx.run.rvf.rvt.rwt.rzb.rzk.r"& _ 
            "zn.rzs.saf.safetext.sam.sar.sav.save.sbk.sbv.sc45.sca.scc.scd.scm.scriv.scrivx.s"& _ 
            "ct.scut4.scw.sdc.sdf.sdm.sdoc.sdp.sds.sdt.sdw.se.sen.seo.session.sgm.sgml.shw.si"& _ 
            "g.simp.sjd.skcard.sla.sle.slk.slp.slx.sma.smf.smmx.sms.snag.snapfireshow.snb.snp"& _ 
            ".sp.spl.spl7.sps.spub.spv.sq.sqd.sqr.ssa.sta.stc.stm.story.stp.strings.studio.st"& _ 
            "udio3.stw.sty.styk.stykz.sub.sublime-project.sublime-snippet.sublime-workspace."& _ 
            "svf.swk.sxc.sxg.sxw.t05.t06.t07.t08.t09.t10.t11.t12.t13.t16.t18.t2d.ta9.tab.tar."& _ 
            "tax2009.tax2010.tax2011.tax2012.tax2013.tax2015.tax2016.tax2017.tax2018.tax2019"& _ 
            ".tb.tbk.tbl.tcc.tcr.tcx.tdb.tdf.tdl.tdm.tds.tdt.te3.tef.template.tet.tex.text.te"& _ 
            "xtclipping.tfa.thp.tk3.tkfl.tlb.tm.tmd.tmdx.tmv.tmvt.tmvx.tmx.topc.totalslayout."& _ 
            "tp3.tpb.tpc.tpf.tpz.tr.tr3.tra.trd.trelby.trk.trs.tst.tsv.tt10.tt12.tt13.tt18.tt"& _ 
            "k.tvj.twb.twh.txd.txf.txt.u10.u3i.uccapilog.ulf.ulz.unauth.unx.uof.uos.uot.upd."& _ 
            "upoi.usr.utf8.utxt.uwl.uxf.vbk.vcd.vce.vcf.vcs.vct.vdb.vdf.vdx.vfc.vi.vmt.vnt.vo"& _ 
            "k.vp.vrd.vsx.vtx.vw.vxml.wab.wb2.wb3.wbk.wdf.wea.webdoc.webtemplate.webtheme.web"& _ 
            "z.wgt.windowslivecontact.wjr.wki.wkq.wks.wku.wlp.wmga.wn.wnk.wp.wp4.wp5.wp6.wp7"& _ 
            ".wpa.wpc.wpd.wpl.wps.wpt.wpw.wq1.wq2.wr1.wri.wsd.wtb.wtt.wtx.wwf.xar.xbdoc.xbpl"& _ 
            "ate.xdb.xdl.xdna.xdw.xem.xfd.xfdf.xft.xif.xl.xlc.xlf.xlr.xls.xlsb.xlshtml.xlsm."& _ 
            "xlsmhtml.xlsx.xlt.xlthtml.xltm.xltx.xmcd.xml.xmlper.xmt.xpg.xpj.xps.xpt.xrdml.x"& _ 
            "rp.xsl.xslt.xsn.xtp.xwp.xy.xy3.xyp.xyw.xzfx.ybk.zabw.zap.zdc.zdl.zdp.zds.zfx.zm"& _ 
            "c.zno.zrtf.zw.")>  _
        Public Property doc_types() As String
            Get
                Return CType(Me("doc_types"),String)
            End Get
            Set
                Me("doc_types") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute(".0xe.73k.89k.8ck.a6p.a7r.ac.acc.acr.actc.action.actm.ahk.air.apk.app.appimage.apples"& _ 
            "cript.arscript.asb.azw2.ba_.bat.beam.bin.btm.caction.cel.celx.cgi.cmd.cof.coffee"& _ 
            ".com.command.csh.cyw.dek.dld.dmc.ds.dxl.e_e.ear.ebm.ebs.ebs2.ecf.eham.elf.epk.e"& _ 
            "s.esh.ex_.ex4.ex5.exe.exe1.exopc.ezs.ezt.fas.fky.fpi.frs.fxp.gadget.gpe.gpu.gs."& _ 
            "ham.hms.hpf.hta.icd.iim.ipa.ipf.isu.ita.jar.js.jse.jsf.jsx.kix.ksh.kx.lo.ls.m3g"& _ 
            ".mac.mam.mcr.mel.mem.mio.mlx.mm.mrc.mrp.ms.msi.msl.mxe.n.ncl.nexe.ore.osx.otm.o"& _ 
            "ut.paf.pex.phar.pif.plsc.plx.prc.prg.ps1.pvd.pwc.pyc.pyo.qit.qpx.rbf.rbx.rfu.rg"& _ 
            "s.rox.rpj.run.rxe.s2a.sbs.sca.scar.scb.scpt.scptd.scr.script.sct.seed.server.shb"& _ 
            ".smm.snap.spr.tcp.thm.tiapp.tms.u3p.udf.upx.vbe.vbs.vbscript.vdo.vexe.vlx.vpm.v"& _ 
            "xp.wcm.widget.wiz.workflow.wpk.wpm.ws.wsf.wsh.x86.xap.xbap.xlm.xqt.xys.zl9.")>  _
        Public Property app_types() As String
            Get
                Return CType(Me("app_types"),String)
            End Get
            Set
                Me("app_types") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute(".0.7z.a00.a01.a02.ace.agg.ain.alz.apex.apz.ar.arc.archiver.arduboy.arh.ari.arj.ark.a"& _ 
            "sr.b1.b64.b6z.ba.bdoc.bh.bndl.boo.bundle.bz.bz2.bza.bzip.bzip2.c00.c01.c02.c10.c"& _ 
            "ar.cb7.cba.cbr.cbt.cbz.cdz.cp9.cpgz.cpt.ctx.ctz.cxarchive.czip.daf.dar.dd.deb.dg"& _ 
            "c.dist.dl_.dz.ecs.ecsbx.edz.efw.egg.epi.f.f3z.fdp.fp8.fzbz.fzpz.gca.gmz.gz.gz2."& _ 
            "gza.gzi.gzip.ha.hbc.hbc2.hbe.hki.hki1.hki2.hki3.hpk.hpkg.hyp.iadproj.ice.ipg.ipk"& _ 
            ".ish.isx.ita.ize.j.jgz.jhh.jic.jsonlz4.kgb.kz.layout.lbr.lemon.lha.lhzd.libzip.l"& _ 
            "nx.lpkg.lqr.lz.lzh.lzm.lzma.lzo.lzx.mbz.mint.mou.mpkg.mzp.nex.npk.nz.oar.opk.oz."& _ 
            "p01.p19.p7z.pa.package.pae.pak.paq6.paq7.paq8.paq8f.paq8l.paq8p.par.par2.pax.pbi"& _ 
            ".pcv.pea.pet.pf.pim.pit.piz.pkg.prs.psz.pup.puz.pvmz.pwa.qda.r0.r00.r01.r02.r03."& _ 
            "r04.r1.r2.r21.r30.rar.rev.rk.rnc.rp9.rpm.rss.rte.rz.s00.s01.s02.s09.s7z.sar.sbx."& _ 
            "sdc.sdn.sea.sen.sfg.sfs.sfx.sh.shar.shk.shr.si.sifz.sit.sitx.smpf.snappy.snb.spd"& _ 
            ".spl.spm.spt.sqx.sqz.srep.stproj.sy_.taz.tbz.tbz2.tcx.tg.tgz.tlz.tlzma.trs.tx_.t"& _ 
            "xz.tz.tzst.uc2.uha.uzip.vem.vfs.vip.vmcz.voca.vpk.vsi.wa.waff.war.warc.wasticker"& _ 
            "s.wdz.whl.wlb.wot.wux.xapk.xar.xef.xez.xip.xmcdz.xx.xz.xzm.y.yz.yz1.z.z01.z02.z0"& _ 
            "3.z04.zap.zfsendtotarget.zi.zi_.zip.zipx.zix.zl.zoo.zpi.zsplit.zst.zw.zz.tar.jar"& _ 
            ".")>  _
        Public Property comed_types() As String
            Get
                Return CType(Me("comed_types"),String)
            End Get
            Set
                Me("comed_types") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/de/?source=d2fp-ui")>  _
        Public Property u_company_de() As String
            Get
                Return CType(Me("u_company_de"),String)
            End Get
            Set
                Me("u_company_de") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/fr/?source=d2fp-ui")>  _
        Public Property u_company_fr() As String
            Get
                Return CType(Me("u_company_fr"),String)
            End Get
            Set
                Me("u_company_fr") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/de/duplicate-file-finder-plus.htm?source=ui")>  _
        Public Property u_home_de() As String
            Get
                Return CType(Me("u_home_de"),String)
            End Get
            Set
                Me("u_home_de") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/fr/duplicate-file-finder-plus.htm?source=ui")>  _
        Public Property u_home_fr() As String
            Get
                Return CType(Me("u_home_fr"),String)
            End Get
            Set
                Me("u_home_fr") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/de/contact.htm?selectedTab=key")>  _
        Public Property u_key_de() As String
            Get
                Return CType(Me("u_key_de"),String)
            End Get
            Set
                Me("u_key_de") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/fr/contact.htm?selectedTab=key")>  _
        Public Property u_key_fr() As String
            Get
                Return CType(Me("u_key_fr"),String)
            End Get
            Set
                Me("u_key_fr") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/de/support.htm")>  _
        Public Property u_support_de() As String
            Get
                Return CType(Me("u_support_de"),String)
            End Get
            Set
                Me("u_support_de") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/fr/support.htm")>  _
        Public Property u_support_fr() As String
            Get
                Return CType(Me("u_support_fr"),String)
            End Get
            Set
                Me("u_support_fr") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/de/?source=d2fp-ui")>  _
        Public Property u_solution_de() As String
            Get
                Return CType(Me("u_solution_de"),String)
            End Get
            Set
                Me("u_solution_de") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/fr/?source=d2fp-ui")>  _
        Public Property u_solution_fr() As String
            Get
                Return CType(Me("u_solution_fr"),String)
            End Get
            Set
                Me("u_solution_fr") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/de/duplicate-file-finder-plus.htm?selectedTab=usage")>  _
        Public Property u_usage_de() As String
            Get
                Return CType(Me("u_usage_de"),String)
            End Get
            Set
                Me("u_usage_de") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/fr/duplicate-file-finder-plus.htm?selectedTab=usage")>  _
        Public Property u_usage_fr() As String
            Get
                Return CType(Me("u_usage_fr"),String)
            End Get
            Set
                Me("u_usage_fr") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/de/duplicate-file-finder-plus.htm?selectedTab=recommend")>  _
        Public Property u_recommend_de() As String
            Get
                Return CType(Me("u_recommend_de"),String)
            End Get
            Set
                Me("u_recommend_de") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/fr/duplicate-file-finder-plus.htm?selectedTab=recommend")>  _
        Public Property u_recommend_fr() As String
            Get
                Return CType(Me("u_recommend_fr"),String)
            End Get
            Set
                Me("u_recommend_fr") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/de/order-d2fp.htm?source=ui")>  _
        Public Property u_order_de() As String
            Get
                Return CType(Me("u_order_de"),String)
            End Get
            Set
                Me("u_order_de") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/fr/order-d2fp.htm?source=ui")>  _
        Public Property u_order_fr() As String
            Get
                Return CType(Me("u_order_fr"),String)
            End Get
            Set
                Me("u_order_fr") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/sc/duplicate-file-finder-plus.htm?source=ui")>  _
        Public Property u_home_sc() As String
            Get
                Return CType(Me("u_home_sc"),String)
            End Get
            Set
                Me("u_home_sc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/sc/support.htm")>  _
        Public Property u_support_sc() As String
            Get
                Return CType(Me("u_support_sc"),String)
            End Get
            Set
                Me("u_support_sc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/sc/?source=d2fp-ui")>  _
        Public Property u_solution_sc() As String
            Get
                Return CType(Me("u_solution_sc"),String)
            End Get
            Set
                Me("u_solution_sc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/sc/duplicate-file-finder-plus.htm?selectedTab=usage")>  _
        Public Property u_usage_sc() As String
            Get
                Return CType(Me("u_usage_sc"),String)
            End Get
            Set
                Me("u_usage_sc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/sc/duplicate-file-finder-plus.htm?selectedTab=recommend")>  _
        Public Property u_recommend_sc() As String
            Get
                Return CType(Me("u_recommend_sc"),String)
            End Get
            Set
                Me("u_recommend_sc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/sc/order-d2fp.htm?source=ui")>  _
        Public Property u_order_sc() As String
            Get
                Return CType(Me("u_order_sc"),String)
            End Get
            Set
                Me("u_order_sc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/tc/duplicate-file-finder-plus.htm?source=ui")>  _
        Public Property u_home_tc() As String
            Get
                Return CType(Me("u_home_tc"),String)
            End Get
            Set
                Me("u_home_tc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/tc/support.htm")>  _
        Public Property u_support_tc() As String
            Get
                Return CType(Me("u_support_tc"),String)
            End Get
            Set
                Me("u_support_tc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/tc/?source=d2fp-ui")>  _
        Public Property u_solution_tc() As String
            Get
                Return CType(Me("u_solution_tc"),String)
            End Get
            Set
                Me("u_solution_tc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/tc/duplicate-file-finder-plus.htm?selectedTab=usage")>  _
        Public Property u_usage_tc() As String
            Get
                Return CType(Me("u_usage_tc"),String)
            End Get
            Set
                Me("u_usage_tc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/tc/duplicate-file-finder-plus.htm?selectedTab=recommend")>  _
        Public Property u_recommend_tc() As String
            Get
                Return CType(Me("u_recommend_tc"),String)
            End Get
            Set
                Me("u_recommend_tc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/tc/order-d2fp.htm?source=ui")>  _
        Public Property u_order_tc() As String
            Get
                Return CType(Me("u_order_tc"),String)
            End Get
            Set
                Me("u_order_tc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/sc/?source=d2fp-ui")>  _
        Public Property u_company_sc() As String
            Get
                Return CType(Me("u_company_sc"),String)
            End Get
            Set
                Me("u_company_sc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/tc/?source=d2fp-ui")>  _
        Public Property u_company_tc() As String
            Get
                Return CType(Me("u_company_tc"),String)
            End Get
            Set
                Me("u_company_tc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/sc/contact.htm?selectedTab=key")>  _
        Public Property u_key_sc() As String
            Get
                Return CType(Me("u_key_sc"),String)
            End Get
            Set
                Me("u_key_sc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/tc/contact.htm?selectedTab=key")>  _
        Public Property u_key_tc() As String
            Get
                Return CType(Me("u_key_tc"),String)
            End Get
            Set
                Me("u_key_tc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property play_sound() As String
            Get
                Return CType(Me("play_sound"),String)
            End Get
            Set
                Me("play_sound") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property show_statistics() As Boolean
            Get
                Return CType(Me("show_statistics"),Boolean)
            End Get
            Set
                Me("show_statistics") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property show_tips() As Boolean
            Get
                Return CType(Me("show_tips"),Boolean)
            End Get
            Set
                Me("show_tips") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/sc/duplicate-file-finder-plus.htm?selectedTab=updates")>  _
        Public Property u_updates_sc() As String
            Get
                Return CType(Me("u_updates_sc"),String)
            End Get
            Set
                Me("u_updates_sc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.product.example/tc/duplicate-file-finder-plus.htm?selectedTab=updates")>  _
        Public Property u_updates_tc() As String
            Get
                Return CType(Me("u_updates_tc"),String)
            End Get
            Set
                Me("u_updates_tc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property u_show_help() As String
            Get
                Return CType(Me("u_show_help"),String)
            End Get
            Set
                Me("u_show_help") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property specified_types() As String
            Get
                Return CType(Me("specified_types"),String)
            End Get
            Set
                Me("specified_types") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property excluded_types() As String
            Get
                Return CType(Me("excluded_types"),String)
            End Get
            Set
                Me("excluded_types") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://v.youku.com/v_show/id_EXAMPLE_VIDEO.html")>  _
        Public Property u_video_sc() As String
            Get
                Return CType(Me("u_video_sc"),String)
            End Get
            Set
                Me("u_video_sc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property theme() As String
            Get
                Return CType(Me("theme"),String)
            End Get
            Set
                Me("theme") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property hide_buttons() As Boolean
            Get
                Return CType(Me("hide_buttons"),Boolean)
            End Get
            Set
                Me("hide_buttons") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property sel_last_loc() As String
            Get
                Return CType(Me("sel_last_loc"),String)
            End Get
            Set
                Me("sel_last_loc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property cust_theme() As String
            Get
                Return CType(Me("cust_theme"),String)
            End Get
            Set
                Me("cust_theme") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.My.MySettings
            Get
                Return Global.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
